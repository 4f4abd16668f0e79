#!/bin/sh
# ./run.sh test    builds the lobby, its stand-ins and the tests, and runs the tests
# ./run.sh start   builds the lobby and its stand-ins and starts it against the lobby server
#                  stand-in on 127.0.0.1:8350 (config.txt's softweb)
set -e
cd "$(dirname "$0")"
export MONO_IOMAP=all
# The lobby needs a screen at least 1000 px wide: the display set, or an Xvfb of its own.
# -noreset: Xvfb resets when its last client leaves, and libgdiplus's short look at the display
# (its DPI) just before WinForms connects made that connection fail now and then.
if [ -z "$DISPLAY" ]; then
    ready=$(mktemp)
    Xvfb -displayfd 1 -screen 0 1280x1024x24 -nolisten tcp -noreset >"$ready" 2>/dev/null &
    # Waits for it to end, so that the run leaves no Xvfb behind.
    trap "kill $!; wait $!; rm -f $ready" EXIT
    while [ ! -s "$ready" ]; do sleep 0.1; done
    export DISPLAY=:$(cat "$ready")
fi
case "$1" in
test)
    dotnet build tests/Tests.vbproj -nologo -v q
    out=tests/bin/Debug/net48
    sh stubs/native/build.sh "$out"
    # timeout runs the tests in a process group of their own and ends it after ten minutes (Mono
    # has aborted in libgdiplus and then hung); whatever the group still holds after the run, the
    # stand-ins the tests started, ends with it, so none outlives the run to meet the next one.
    cd "$out"
    PATH="$PWD/path:$PATH" timeout -k 10 600 mono xunit.console.exe Tests.dll -noappdomain -parallel none &
    tests=$!
    wait $tests || status=$?
    kill -9 -$tests 2>/dev/null || true
    exit ${status:-0}
    ;;
start)
    dotnet build src/1.vbproj -nologo -v q
    dotnet build stubs/LobbyServer/LobbyServer.vbproj -nologo -v q
    out=src/bin/Debug/net48
    sh stubs/native/build.sh "$out"
    mono stubs/LobbyServer/bin/Debug/net48/LobbyServer.exe 8350 &
    server=$!
    cd "$out" && PATH="$PWD/path:$PATH" mono RBRLobby.exe || true
    kill $server
    ;;
*) echo "usage: $0 test|start"; exit 2 ;;
esac
