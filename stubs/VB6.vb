' Stand-in for Microsoft.VisualBasic.Compatibility.VB6, which this machine cannot have: only the
' members the lobby calls. A control array keeps each control under its Index; twips follow the
' screen's real resolution (1440 twips an inch).
Imports System.ComponentModel

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support
        Private Function TwipsPerPixel(ByVal horizontal As Boolean) As Double
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(IntPtr.Zero)
                Return 1440.0 / If(horizontal, g.DpiX, g.DpiY)
            End Using
        End Function
        Public Function PixelsToTwipsX(ByVal x As Double) As Double
            Return x * TwipsPerPixel(True)
        End Function
        Public Function PixelsToTwipsY(ByVal y As Double) As Double
            Return y * TwipsPerPixel(False)
        End Function
        Public Function TwipsToPixelsX(ByVal x As Double) As Double
            Return x / TwipsPerPixel(True)
        End Function
        Public Function TwipsToPixelsY(ByVal y As Double) As Double
            Return y / TwipsPerPixel(False)
        End Function
    End Module

    Public MustInherit Class ControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Protected ReadOnly Items As New Dictionary(Of Short, T)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Overridable Sub SetIndex(ByVal item As T, ByVal index As Short)
            Items(index) = item
        End Sub

        Public Function GetIndex(ByVal item As T) As Short
            For Each pair As KeyValuePair(Of Short, T) In Items
                If pair.Value Is item Then Return pair.Key
            Next
            Return -1
        End Function

        Default Public ReadOnly Property Item(ByVal index As Short) As T
            Get
                Return Items(index)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits ControlArray(Of Label)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ButtonArray
        Inherits ControlArray(Of Button)
        Public Event Click As EventHandler
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Overrides Sub SetIndex(ByVal item As Button, ByVal index As Short)
            MyBase.SetIndex(item, index)
            AddHandler item.Click, Sub(sender, e) RaiseEvent Click(sender, e)
        End Sub
    End Class

End Namespace
