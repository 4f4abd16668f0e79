Option Explicit On
Option Strict On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Public Declarations"
    ''' <summary>
    ''' STAThread puts the main thread in a single-threaded COM apartment, which Windows Forms and
    ''' its WebBrowser controls require. Application.Run shows Form1's default instance and runs the
    ''' message loop until that form closes, and the Load handler runs when the form is first shown.
    ''' </summary>
    <System.STAThread()> _
    Shared Sub Main()
        Application.Run(Form1)
    End Sub
#End Region

    ''' <summary>
    ''' InitializeComponent must run before anything touches the control fields below, because they
    ''' are only declared here and hold Nothing until assigned.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' components is released only on an explicit Dispose, when Disposing is True, and a
        ' finalizer call skips it. The Nothing check covers a form that never created a components
        ' container.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs in both cases, so the form's own window resources are always
        ' released.
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets the Handles clauses in the other parts of this class attach to these
    ''' controls. Assigning a new control to a field moves those handlers to the new control.
    ''' </summary>
    Public WithEvents homepage As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents rules As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents quit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mainmenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents readme As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents forsoft As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents fordesign As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents separator1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents adminlogin As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents separator2 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents updatesoft As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents help As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents Timer2 As System.Windows.Forms.Timer
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' The b fields come in pairs whose names end in 1 and 2. Load moves some of them onto other
    ''' buttons' positions, and the mouse handlers hide and show the ones ending in 1.
    ''' </summary>
    Public WithEvents b81 As System.Windows.Forms.PictureBox
    Public WithEvents b82 As System.Windows.Forms.PictureBox
    Public WithEvents b71 As System.Windows.Forms.PictureBox
    Public WithEvents b72 As System.Windows.Forms.PictureBox
    Public WithEvents b61 As System.Windows.Forms.PictureBox
    Public WithEvents b62 As System.Windows.Forms.PictureBox
    Public WithEvents b51 As System.Windows.Forms.PictureBox
    Public WithEvents b52 As System.Windows.Forms.PictureBox
    Public WithEvents b41 As System.Windows.Forms.PictureBox
    Public WithEvents b42 As System.Windows.Forms.PictureBox
    Public WithEvents b31 As System.Windows.Forms.PictureBox
    Public WithEvents b32 As System.Windows.Forms.PictureBox
    Public WithEvents b21 As System.Windows.Forms.PictureBox
    Public WithEvents b22 As System.Windows.Forms.PictureBox
    Public WithEvents b11 As System.Windows.Forms.PictureBox
    Public WithEvents b12 As System.Windows.Forms.PictureBox
    Public WithEvents _Label1_14 As System.Windows.Forms.Label
    Public WithEvents _Label1_13 As System.Windows.Forms.Label
    Public WithEvents _Label1_12 As System.Windows.Forms.Label
    Public WithEvents _Label1_11 As System.Windows.Forms.Label
    Public WithEvents _Label1_10 As System.Windows.Forms.Label
    Public WithEvents _Label1_9 As System.Windows.Forms.Label
    Public WithEvents _Label1_8 As System.Windows.Forms.Label
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents Image3 As System.Windows.Forms.PictureBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' These types come from the Visual Basic 6 compatibility library, which groups several
    ''' controls under one indexed array object.
    ''' </summary>
    Public WithEvents Command2 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label10 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
End Class
