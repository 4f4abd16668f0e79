<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Label9 is a VB6-compatibility LabelArray, so its Label members share one set of handlers,
    ''' and a handler tells them apart by calling GetIndex on the sender; like every WithEvents
    ''' field here, assigning a new object moves any Handles-bound handlers from the old object to
    ''' the new one.
    ''' </summary>
    Friend WithEvents Label9 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    ''' <summary>
    ''' Each ToolStripMenuItem field is independent, so a click reaches code only through a Handles
    ''' clause that names that field.
    ''' </summary>
    Friend WithEvents inputuid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents image4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread and only while Enabled is True, so their
    ''' handlers can touch controls directly but block the form for as long as they run.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' volToolStripMenuItem and the eleven vol0 to vol100 items are separate fields, so one shared
    ''' click handler must list every item it serves in its Handles clause.
    ''' </summary>
    Friend WithEvents volToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vol0ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vol10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vol20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vol30ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vol40ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vol50ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vol60ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vol70ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vol80ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vol90ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vol100ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' FileName on an OpenFileDialog holds the user's choice only after ShowDialog returns
    ''' DialogResult.OK; after a cancel it keeps its previous value.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FindgamewhereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Process kept as a form component raises Exited only when EnableRaisingEvents is True, and
    ''' its StartInfo must be filled before Start is called.
    ''' </summary>
    Friend WithEvents Process1 As System.Diagnostics.Process
    ''' <summary>
    ''' The s-prefixed check boxes are individual fields rather than an array, so code that reads or
    ''' sets them as a group has to name each one or walk the form's Controls collection.
    ''' </summary>
    Friend WithEvents s101 As System.Windows.Forms.CheckBox
    Friend WithEvents s106 As System.Windows.Forms.CheckBox
    Friend WithEvents s105 As System.Windows.Forms.CheckBox
    Friend WithEvents s104 As System.Windows.Forms.CheckBox
    Friend WithEvents s103 As System.Windows.Forms.CheckBox
    Friend WithEvents s206 As System.Windows.Forms.CheckBox
    Friend WithEvents s205 As System.Windows.Forms.CheckBox
    Friend WithEvents s204 As System.Windows.Forms.CheckBox
    Friend WithEvents s203 As System.Windows.Forms.CheckBox
    Friend WithEvents s202 As System.Windows.Forms.CheckBox
    Friend WithEvents s201 As System.Windows.Forms.CheckBox
    Friend WithEvents s200 As System.Windows.Forms.CheckBox
    Friend WithEvents s306 As System.Windows.Forms.CheckBox
    Friend WithEvents s305 As System.Windows.Forms.CheckBox
    Friend WithEvents s304 As System.Windows.Forms.CheckBox
    Friend WithEvents s303 As System.Windows.Forms.CheckBox
    Friend WithEvents s302 As System.Windows.Forms.CheckBox
    Friend WithEvents s301 As System.Windows.Forms.CheckBox
    Friend WithEvents s300 As System.Windows.Forms.CheckBox
    Friend WithEvents s207 As System.Windows.Forms.CheckBox
    Friend WithEvents s406 As System.Windows.Forms.CheckBox
    Friend WithEvents s405 As System.Windows.Forms.CheckBox
    Friend WithEvents s404 As System.Windows.Forms.CheckBox
    Friend WithEvents s403 As System.Windows.Forms.CheckBox
    Friend WithEvents s402 As System.Windows.Forms.CheckBox
    Friend WithEvents s401 As System.Windows.Forms.CheckBox
    Friend WithEvents s400 As System.Windows.Forms.CheckBox
    Friend WithEvents s506 As System.Windows.Forms.CheckBox
    Friend WithEvents s505 As System.Windows.Forms.CheckBox
    Friend WithEvents s504 As System.Windows.Forms.CheckBox
    Friend WithEvents s503 As System.Windows.Forms.CheckBox
    Friend WithEvents s502 As System.Windows.Forms.CheckBox
    Friend WithEvents s501 As System.Windows.Forms.CheckBox
    Friend WithEvents s500 As System.Windows.Forms.CheckBox
    Friend WithEvents s606 As System.Windows.Forms.CheckBox
    Friend WithEvents s605 As System.Windows.Forms.CheckBox
    Friend WithEvents s604 As System.Windows.Forms.CheckBox
    Friend WithEvents s603 As System.Windows.Forms.CheckBox
    Friend WithEvents s602 As System.Windows.Forms.CheckBox
    Friend WithEvents s601 As System.Windows.Forms.CheckBox
    Friend WithEvents s600 As System.Windows.Forms.CheckBox
    Friend WithEvents s706 As System.Windows.Forms.CheckBox
    Friend WithEvents s705 As System.Windows.Forms.CheckBox
    Friend WithEvents s704 As System.Windows.Forms.CheckBox
    Friend WithEvents s703 As System.Windows.Forms.CheckBox
    Friend WithEvents s702 As System.Windows.Forms.CheckBox
    Friend WithEvents s701 As System.Windows.Forms.CheckBox
    Friend WithEvents s700 As System.Windows.Forms.CheckBox
    Friend WithEvents s711 As System.Windows.Forms.CheckBox
    Friend WithEvents s710 As System.Windows.Forms.CheckBox
    Friend WithEvents s709 As System.Windows.Forms.CheckBox
    Friend WithEvents s708 As System.Windows.Forms.CheckBox
    Friend WithEvents s707 As System.Windows.Forms.CheckBox
    Friend WithEvents s717 As System.Windows.Forms.CheckBox
    Friend WithEvents s716 As System.Windows.Forms.CheckBox
    Friend WithEvents s715 As System.Windows.Forms.CheckBox
    Friend WithEvents s714 As System.Windows.Forms.CheckBox
    Friend WithEvents s713 As System.Windows.Forms.CheckBox
    Friend WithEvents s712 As System.Windows.Forms.CheckBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents s719 As System.Windows.Forms.CheckBox
    Friend WithEvents s718 As System.Windows.Forms.CheckBox
    Friend WithEvents sall As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The WebBrowser control hosts an ActiveX component, so it needs the form's thread to be
    ''' single-threaded apartment, as a Windows Forms entry thread normally is.
    ''' </summary>
    Friend WithEvents WebBrowser3 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' A RadioButton clears only the siblings that share its parent container, so the w and d
    ''' buttons are exclusive within whichever group box holds them, not across the whole form.
    ''' </summary>
    Friend WithEvents w0 As System.Windows.Forms.RadioButton
    Friend WithEvents d0 As System.Windows.Forms.RadioButton
    Friend WithEvents w2 As System.Windows.Forms.RadioButton
    Friend WithEvents w1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents d3 As System.Windows.Forms.RadioButton
    Friend WithEvents d2 As System.Windows.Forms.RadioButton
    Friend WithEvents d1 As System.Windows.Forms.RadioButton
    Friend WithEvents mm0759 As System.Windows.Forms.Timer
    Friend WithEvents mm0759all As System.Windows.Forms.Timer
    Friend WithEvents BudinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CamhackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NowipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeforeipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpracedateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents uprace As System.Windows.Forms.Timer

    ''' <summary>
    ''' racehtm is declared without bounds and stays Nothing until it is ReDim'd or assigned, so
    ''' UBound or indexing it before then throws.
    ''' </summary>
    Public racehtm() As Integer
    Public testdate As String ''检查是否为最新版用的
    ''' <summary>
    ''' String fields start as Nothing; VB's = operator treats Nothing as equal to "", but calling a
    ''' member such as Length on an unassigned field throws.
    ''' </summary>
    Public adminlist As String
    Public rbrpass As String
    ''' <summary>The dedicated server's admin password (config.txt's dedpass); empty keeps the built-in one.</summary>
    Public dedpass As String
    Public bbsname As String
    Public alllow As String
    ''' <summary>
    ''' isadmin is a 16-bit Short, so its values are limited to -32768 through 32767 and it starts
    ''' at 0.
    ''' </summary>
    Public isadmin As Short
    Public mvlist As String
    Public SoftVer1 As String
    Public raceid As String
    Public uid As String
    ''' <summary>
    ''' Integer fields start at 0 when the form is constructed and are never reset by the
    ''' declarations themselves, so any code that reuses one as a counter must clear it.
    ''' </summary>
    Public t3i As Integer
    Public t4i As Integer
    Public t5i As Integer
    Public vol As Integer
    Public metext As String
    Public mm0759count As Integer
    Public mypcip2 As String
    Public mypcip As String
    Public nowplayfile As String
    Public slistmus As Integer
    Public pcport As String
    Public myip As String
    Public rbrver As String
    Public roomintro As String
    Public nowuser As Integer
    Public nowserver As Integer
    Public roomip As String
    Public GPATH As String
    Public wserver As String
    Public shou As Integer
    Public smin As Integer
    Public ssec As Integer

    ''' <summary>
    ''' rbrnetisrun and rbrisrun are typed Object, so they start as Nothing, box any value type
    ''' stored in them, and any operator applied to them is resolved at run time and compiles only
    ''' with Option Strict Off.
    ''' </summary>
    Public rbrnetisrun As Object
    Public rbrisrun As Object

    ''' <summary>
    ''' iamroomer and iamser are also Object and follow the same late-bound rules, so a comparison
    ''' such as iamser = 1 is decided by the run-time type of whatever was last stored.
    ''' </summary>
    Public iamroomer As Object
    Public iamser As Object
    Public serverhtml As String
    Public nowroomrbrset As String
    Public sysorder As String
    Public Count As Integer
    Public Maps As String
    Public damage As String
    Public weather As String
    ''' <summary>
    ''' l11i through l18i are eight separate Integers, so code picking one by number needs explicit
    ''' branching instead of an index.
    ''' </summary>
    Public l11i As Integer
    Public l12i As Integer
    Public l13i As Integer
    Public l14i As Integer
    Public l15i As Integer
    Public l16i As Integer
    Public l17i As Integer
    Public l18i As Integer

    ''' <summary>
    ''' The six room-id strings with suffixes 3 to 8 are individual fields, not an array, so
    ''' selecting one by number takes a Select Case or an If chain.
    ''' </summary>
    Public j3roomid As String
    Public j4roomid As String
    Public j5roomid As String
    Public j6roomid As String
    Public j7roomid As String
    Public j8roomid As String

    ''' <summary>
    ''' The pass strings reuse the 3 to 8 suffixes, but the declarations do not link each one to its
    ''' room-id field, so any pairing is kept only by the code that fills and reads them.
    ''' </summary>
    Public j3pass As String
    Public j4pass As String
    Public j5pass As String
    Public j6pass As String
    Public j7pass As String
    Public j8pass As String

    ''' <summary>
    ''' Win32 SetWindowPos changes a window's position, size and Z order in one call and returns
    ''' nonzero on success; wFlags bits can make it ignore X and Y or cx and cy, and window handles
    ''' travel here as 32-bit Integers.
    ''' </summary>
    Private Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    ''' <summary>
    ''' ShellExecuteA is the ANSI entry point, so each LPStr argument is converted to the system
    ''' ANSI code page and characters outside it are lost; a return value above 32 means success,
    ''' while 32 or less is an error code.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal lpOperation As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpFile As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpParameters As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer

End Class
