#!/bin/sh
# Builds the native stand-ins into the lobby's folder $1: the add-on and libshell32/libuser32
# beside the exe, the game in game/, iexplore.exe and cmd in path/ (for the PATH).
set -e
here=$(dirname "$0")
mkdir -p "$1/game" "$1/path"
for exe in RBRnet.exe RBRnet22.exe RBRnet-ded.exe game/RichardBurnsRally_SSE.exe path/iexplore.exe path/cmd; do
    gcc -O2 -o "$1/$exe" "$here/program.c"
done
gcc -shared -fPIC -o "$1/libshell32.so" "$here/shell32.c"
gcc -shared -fPIC -o "$1/libuser32.so" "$here/user32.c"
