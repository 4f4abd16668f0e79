Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.s100 = New System.Windows.Forms.CheckBox
        Me.s200 = New System.Windows.Forms.CheckBox
        Me.s300 = New System.Windows.Forms.CheckBox
        Me.s400 = New System.Windows.Forms.CheckBox
        Me.s500 = New System.Windows.Forms.CheckBox
        Me.s600 = New System.Windows.Forms.CheckBox
        Me.s700 = New System.Windows.Forms.CheckBox
        Me.sall = New System.Windows.Forms.CheckBox
        Me.w0 = New System.Windows.Forms.RadioButton
        Me.w1 = New System.Windows.Forms.RadioButton
        Me.w2 = New System.Windows.Forms.RadioButton
        Me.d0 = New System.Windows.Forms.RadioButton
        Me.d1 = New System.Windows.Forms.RadioButton
        Me.d2 = New System.Windows.Forms.RadioButton
        Me.d3 = New System.Windows.Forms.RadioButton
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mainmenu = New System.Windows.Forms.ToolStripMenuItem
        Me.homepage = New System.Windows.Forms.ToolStripMenuItem
        Me.rules = New System.Windows.Forms.ToolStripMenuItem
        Me.FindgamewhereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.inputuid = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowonlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.quit = New System.Windows.Forms.ToolStripMenuItem
        Me.SetnicknameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RunmeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RBRnetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RBRnet3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RBRnet2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RBRnet22ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RichardBurnsRallyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.volToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.vol0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.vol10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.vol20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.vol30ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.vol40ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.vol50ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.vol60ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.vol70ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.vol80ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.vol90ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.vol100ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BudinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CmodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CamhackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.help = New System.Windows.Forms.ToolStripMenuItem
        Me.readme = New System.Windows.Forms.ToolStripMenuItem
        Me.forsoft = New System.Windows.Forms.ToolStripMenuItem
        Me.LiuyanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.fordesign = New System.Windows.Forms.ToolStripMenuItem
        Me.separator1 = New System.Windows.Forms.ToolStripMenuItem
        Me.adminlogin = New System.Windows.Forms.ToolStripMenuItem
        Me.UpracedateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.separator2 = New System.Windows.Forms.ToolStripMenuItem
        Me.updatesoft = New System.Windows.Forms.ToolStripMenuItem
        Me.separator3 = New System.Windows.Forms.ToolStripMenuItem
        Me.HowtosetlanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NowipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BeforeipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Command1 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.b81 = New System.Windows.Forms.PictureBox
        Me.b82 = New System.Windows.Forms.PictureBox
        Me.b71 = New System.Windows.Forms.PictureBox
        Me.b72 = New System.Windows.Forms.PictureBox
        Me.b61 = New System.Windows.Forms.PictureBox
        Me.b62 = New System.Windows.Forms.PictureBox
        Me.b51 = New System.Windows.Forms.PictureBox
        Me.b52 = New System.Windows.Forms.PictureBox
        Me.b41 = New System.Windows.Forms.PictureBox
        Me.b42 = New System.Windows.Forms.PictureBox
        Me.b31 = New System.Windows.Forms.PictureBox
        Me.b32 = New System.Windows.Forms.PictureBox
        Me.b21 = New System.Windows.Forms.PictureBox
        Me.b22 = New System.Windows.Forms.PictureBox
        Me.b11 = New System.Windows.Forms.PictureBox
        Me.b12 = New System.Windows.Forms.PictureBox
        Me._Label1_14 = New System.Windows.Forms.Label
        Me._Label1_13 = New System.Windows.Forms.Label
        Me._Label1_12 = New System.Windows.Forms.Label
        Me._Label1_11 = New System.Windows.Forms.Label
        Me._Label1_10 = New System.Windows.Forms.Label
        Me._Label1_9 = New System.Windows.Forms.Label
        Me._Label1_8 = New System.Windows.Forms.Label
        Me._Label1_7 = New System.Windows.Forms.Label
        Me._Label1_6 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.Image3 = New System.Windows.Forms.PictureBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Command2 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label10 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label5 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label6 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label7 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label8 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label9 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.image4 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Process1 = New System.Diagnostics.Process
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.j11 = New System.Windows.Forms.PictureBox
        Me.j13 = New System.Windows.Forms.Label
        Me.j16 = New System.Windows.Forms.Label
        Me.j14 = New System.Windows.Forms.PictureBox
        Me.j17 = New System.Windows.Forms.Label
        Me.j12 = New System.Windows.Forms.PictureBox
        Me.j15 = New System.Windows.Forms.PictureBox
        Me.Timer11 = New System.Windows.Forms.Timer(Me.components)
        Me.j25 = New System.Windows.Forms.PictureBox
        Me.j22 = New System.Windows.Forms.PictureBox
        Me.j27 = New System.Windows.Forms.Label
        Me.j24 = New System.Windows.Forms.PictureBox
        Me.j21 = New System.Windows.Forms.PictureBox
        Me.j26 = New System.Windows.Forms.Label
        Me.j23 = New System.Windows.Forms.Label
        Me.j35 = New System.Windows.Forms.PictureBox
        Me.j32 = New System.Windows.Forms.PictureBox
        Me.j37 = New System.Windows.Forms.Label
        Me.j34 = New System.Windows.Forms.PictureBox
        Me.j31 = New System.Windows.Forms.PictureBox
        Me.j36 = New System.Windows.Forms.Label
        Me.j33 = New System.Windows.Forms.Label
        Me.j45 = New System.Windows.Forms.PictureBox
        Me.j42 = New System.Windows.Forms.PictureBox
        Me.j47 = New System.Windows.Forms.Label
        Me.j44 = New System.Windows.Forms.PictureBox
        Me.j41 = New System.Windows.Forms.PictureBox
        Me.j46 = New System.Windows.Forms.Label
        Me.j43 = New System.Windows.Forms.Label
        Me.j55 = New System.Windows.Forms.PictureBox
        Me.j52 = New System.Windows.Forms.PictureBox
        Me.j57 = New System.Windows.Forms.Label
        Me.j54 = New System.Windows.Forms.PictureBox
        Me.j51 = New System.Windows.Forms.PictureBox
        Me.j56 = New System.Windows.Forms.Label
        Me.j53 = New System.Windows.Forms.Label
        Me.j65 = New System.Windows.Forms.PictureBox
        Me.j62 = New System.Windows.Forms.PictureBox
        Me.j67 = New System.Windows.Forms.Label
        Me.j64 = New System.Windows.Forms.PictureBox
        Me.j61 = New System.Windows.Forms.PictureBox
        Me.j66 = New System.Windows.Forms.Label
        Me.j63 = New System.Windows.Forms.Label
        Me.j75 = New System.Windows.Forms.PictureBox
        Me.j72 = New System.Windows.Forms.PictureBox
        Me.j77 = New System.Windows.Forms.Label
        Me.j74 = New System.Windows.Forms.PictureBox
        Me.j71 = New System.Windows.Forms.PictureBox
        Me.j76 = New System.Windows.Forms.Label
        Me.j73 = New System.Windows.Forms.Label
        Me.j85 = New System.Windows.Forms.PictureBox
        Me.j82 = New System.Windows.Forms.PictureBox
        Me.j87 = New System.Windows.Forms.Label
        Me.j84 = New System.Windows.Forms.PictureBox
        Me.j81 = New System.Windows.Forms.PictureBox
        Me.j86 = New System.Windows.Forms.Label
        Me.j83 = New System.Windows.Forms.Label
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer13 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer14 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer15 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer16 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer17 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer18 = New System.Windows.Forms.Timer(Me.components)
        Me.pageback = New System.Windows.Forms.Button
        Me.pagego = New System.Windows.Forms.Button
        Me.listpage = New System.Windows.Forms.Label
        Me.Timerlist = New System.Windows.Forms.Timer(Me.components)
        Me.Timergoroom = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Button7 = New System.Windows.Forms.Button
        Me.s101 = New System.Windows.Forms.CheckBox
        Me.s102 = New System.Windows.Forms.CheckBox
        Me.s103 = New System.Windows.Forms.CheckBox
        Me.s104 = New System.Windows.Forms.CheckBox
        Me.s105 = New System.Windows.Forms.CheckBox
        Me.s106 = New System.Windows.Forms.CheckBox
        Me.s206 = New System.Windows.Forms.CheckBox
        Me.s205 = New System.Windows.Forms.CheckBox
        Me.s204 = New System.Windows.Forms.CheckBox
        Me.s203 = New System.Windows.Forms.CheckBox
        Me.s202 = New System.Windows.Forms.CheckBox
        Me.s201 = New System.Windows.Forms.CheckBox
        Me.s207 = New System.Windows.Forms.CheckBox
        Me.s306 = New System.Windows.Forms.CheckBox
        Me.s305 = New System.Windows.Forms.CheckBox
        Me.s304 = New System.Windows.Forms.CheckBox
        Me.s303 = New System.Windows.Forms.CheckBox
        Me.s302 = New System.Windows.Forms.CheckBox
        Me.s301 = New System.Windows.Forms.CheckBox
        Me.s406 = New System.Windows.Forms.CheckBox
        Me.s405 = New System.Windows.Forms.CheckBox
        Me.s404 = New System.Windows.Forms.CheckBox
        Me.s403 = New System.Windows.Forms.CheckBox
        Me.s402 = New System.Windows.Forms.CheckBox
        Me.s401 = New System.Windows.Forms.CheckBox
        Me.s506 = New System.Windows.Forms.CheckBox
        Me.s505 = New System.Windows.Forms.CheckBox
        Me.s504 = New System.Windows.Forms.CheckBox
        Me.s503 = New System.Windows.Forms.CheckBox
        Me.s502 = New System.Windows.Forms.CheckBox
        Me.s501 = New System.Windows.Forms.CheckBox
        Me.s606 = New System.Windows.Forms.CheckBox
        Me.s605 = New System.Windows.Forms.CheckBox
        Me.s604 = New System.Windows.Forms.CheckBox
        Me.s603 = New System.Windows.Forms.CheckBox
        Me.s602 = New System.Windows.Forms.CheckBox
        Me.s601 = New System.Windows.Forms.CheckBox
        Me.s706 = New System.Windows.Forms.CheckBox
        Me.s705 = New System.Windows.Forms.CheckBox
        Me.s704 = New System.Windows.Forms.CheckBox
        Me.s703 = New System.Windows.Forms.CheckBox
        Me.s702 = New System.Windows.Forms.CheckBox
        Me.s701 = New System.Windows.Forms.CheckBox
        Me.s707 = New System.Windows.Forms.CheckBox
        Me.s708 = New System.Windows.Forms.CheckBox
        Me.s709 = New System.Windows.Forms.CheckBox
        Me.s710 = New System.Windows.Forms.CheckBox
        Me.s711 = New System.Windows.Forms.CheckBox
        Me.s712 = New System.Windows.Forms.CheckBox
        Me.s713 = New System.Windows.Forms.CheckBox
        Me.s714 = New System.Windows.Forms.CheckBox
        Me.s715 = New System.Windows.Forms.CheckBox
        Me.s716 = New System.Windows.Forms.CheckBox
        Me.s717 = New System.Windows.Forms.CheckBox
        Me.s718 = New System.Windows.Forms.CheckBox
        Me.s719 = New System.Windows.Forms.CheckBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.WebBrowser3 = New System.Windows.Forms.WebBrowser
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.mm0759 = New System.Windows.Forms.Timer(Me.components)
        Me.mm0759all = New System.Windows.Forms.Timer(Me.components)
        Me.uprace = New System.Windows.Forms.Timer(Me.components)
        Me.zalvirio = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1.SuspendLayout()
        CType(Me.b81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.b12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Command2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.image4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.j81, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox1.Location = New System.Drawing.Point(787, 392)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(257, 32)
        Me.TextBox1.TabIndex = 156
        Me.TextBox1.Text = "2005"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox1, "端口默认2005")
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox2.Location = New System.Drawing.Point(725, 395)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(257, 32)
        Me.TextBox2.TabIndex = 157
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox2, "在游戏里用的英文名，不能用中文")
        Me.TextBox2.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Black
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(837, 473)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(166, 24)
        Me.CheckBox1.TabIndex = 167
        Me.CheckBox1.Text = "RBRnet也设此密码"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "RBRnet也设置成这个密码")
        Me.CheckBox1.UseVisualStyleBackColor = False
        Me.CheckBox1.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(787, 392)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(257, 32)
        Me.TextBox3.TabIndex = 170
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox3, "服务器标题，显示在服务器列表里")
        Me.TextBox3.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.AcceptsReturn = True
        Me.TextBox4.AllowDrop = True
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(939, 473)
        Me.TextBox4.MaxLength = 255
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(257, 98)
        Me.TextBox4.TabIndex = 173
        Me.ToolTip1.SetToolTip(Me.TextBox4, "房间介绍信息，随便写点什么。")
        Me.TextBox4.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox5.Location = New System.Drawing.Point(759, 477)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(257, 32)
        Me.TextBox5.TabIndex = 176
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBox5, "有房间密码时，车手要进入必须输入密码，与RBRNET的密码不是一回事，有了这个密码，RBRNET不设密码，通过本大厅也" & _
                "是没人知道IP的。")
        Me.TextBox5.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button2.Enabled = False
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button2.Location = New System.Drawing.Point(868, 389)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 38)
        Me.Button2.TabIndex = 181
        Me.Button2.Text = "启动RBRnet"
        Me.ToolTip1.SetToolTip(Me.Button2, "启动RBRNET进行联网RBR游戏")
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button3.Enabled = False
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button3.Location = New System.Drawing.Point(868, 394)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(120, 38)
        Me.Button3.TabIndex = 182
        Me.Button3.Text = "保存成绩"
        Me.ToolTip1.SetToolTip(Me.Button3, "每个房间可以保存10个成绩单")
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button4.Location = New System.Drawing.Point(854, 368)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(120, 38)
        Me.Button4.TabIndex = 184
        Me.Button4.Text = "退出房间"
        Me.ToolTip1.SetToolTip(Me.Button4, "退出当前房间")
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button5.Location = New System.Drawing.Point(868, 367)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(120, 38)
        Me.Button5.TabIndex = 186
        Me.Button5.Text = "我退游戏"
        Me.ToolTip1.SetToolTip(Me.Button5, "会员退出RBR游戏或者房主进行完一个图的游戏，但还有人没有退出游戏，点此可以强制所有人退出游戏，以便开始下一局游戏")
        Me.Button5.UseVisualStyleBackColor = False
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button6.Enabled = False
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button6.Location = New System.Drawing.Point(905, 436)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(120, 38)
        Me.Button6.TabIndex = 187
        Me.Button6.Text = "我也要玩"
        Me.ToolTip1.SetToolTip(Me.Button6, "纯服模式下，房主也能加入游戏")
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.AllowDrop = True
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ComboBox1.Items.AddRange(New Object() {"RBRnet 3.0 Server", "RBRnet 2.2 Server", "RBRnet 2.2 [纯服]"})
        Me.ComboBox1.Location = New System.Drawing.Point(330, 534)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(257, 32)
        Me.ComboBox1.TabIndex = 166
        Me.ComboBox1.Text = "RBRnet 3.0 Server"
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "当前流行的主要是3.0和2.2版本，2.2支持纯服务器。")
        Me.ComboBox1.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("幼圆", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 24
        Me.ListBox1.Items.AddRange(New Object() {"12", "11", "10", "9", "8", "7", "6", "5", "4", "3", "2", "1"})
        Me.ListBox1.Location = New System.Drawing.Point(947, 457)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(69, 28)
        Me.ListBox1.TabIndex = 247
        Me.ToolTip1.SetToolTip(Me.ListBox1, "房间人数限制，1至12，满人是12人")
        Me.ListBox1.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Black
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.Color.White
        Me.CheckBox2.Location = New System.Drawing.Point(604, 587)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(141, 24)
        Me.CheckBox2.TabIndex = 248
        Me.CheckBox2.Text = "地图MOD限制   "
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "用于防作弊，所有人的地图MOD必须和我一模一样才能进入房间，地图MOD就是地图三维模型文件，可以被更换或者修改成不同的文" & _
                "件，也就是不同的赛道了。")
        Me.CheckBox2.UseVisualStyleBackColor = False
        Me.CheckBox2.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.Black
        Me.CheckBox3.Enabled = False
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.Color.White
        Me.CheckBox3.Location = New System.Drawing.Point(740, 587)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(129, 24)
        Me.CheckBox3.TabIndex = 249
        Me.CheckBox3.Text = "车辆MOD限制"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "用于防作弊，所有人的车辆MOD必须和我一模一样才能进入房间，车辆MOD就是车皮和物理，游戏只有8个位置放8辆车，可以被替换成别的车" & _
                "辆。")
        Me.CheckBox3.UseVisualStyleBackColor = False
        Me.CheckBox3.Visible = False
        '
        's100
        '
        Me.s100.AutoSize = True
        Me.s100.BackColor = System.Drawing.Color.Black
        Me.s100.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s100.ForeColor = System.Drawing.Color.Gainsboro
        Me.s100.Location = New System.Drawing.Point(186, 195)
        Me.s100.Name = "s100"
        Me.s100.Size = New System.Drawing.Size(107, 20)
        Me.s100.TabIndex = 251
        Me.s100.Text = "芬兰(全部)"
        Me.ToolTip1.SetToolTip(Me.s100, "选择该国家所有赛道")
        Me.s100.UseVisualStyleBackColor = False
        Me.s100.Visible = False
        '
        's200
        '
        Me.s200.AutoSize = True
        Me.s200.BackColor = System.Drawing.Color.Black
        Me.s200.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s200.ForeColor = System.Drawing.Color.Gainsboro
        Me.s200.Location = New System.Drawing.Point(186, 243)
        Me.s200.Name = "s200"
        Me.s200.Size = New System.Drawing.Size(107, 20)
        Me.s200.TabIndex = 258
        Me.s200.Text = "英国(全部)"
        Me.ToolTip1.SetToolTip(Me.s200, "选择该国家所有赛道")
        Me.s200.UseVisualStyleBackColor = False
        Me.s200.Visible = False
        '
        's300
        '
        Me.s300.AutoSize = True
        Me.s300.BackColor = System.Drawing.Color.Black
        Me.s300.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s300.ForeColor = System.Drawing.Color.Gainsboro
        Me.s300.Location = New System.Drawing.Point(192, 317)
        Me.s300.Name = "s300"
        Me.s300.Size = New System.Drawing.Size(139, 20)
        Me.s300.TabIndex = 266
        Me.s300.Text = "澳大利亚(全部)"
        Me.ToolTip1.SetToolTip(Me.s300, "选择该国家所有赛道")
        Me.s300.UseVisualStyleBackColor = False
        Me.s300.Visible = False
        '
        's400
        '
        Me.s400.AutoSize = True
        Me.s400.BackColor = System.Drawing.Color.Black
        Me.s400.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s400.ForeColor = System.Drawing.Color.Gainsboro
        Me.s400.Location = New System.Drawing.Point(192, 372)
        Me.s400.Name = "s400"
        Me.s400.Size = New System.Drawing.Size(107, 20)
        Me.s400.TabIndex = 273
        Me.s400.Text = "法国(全部)"
        Me.ToolTip1.SetToolTip(Me.s400, "选择该国家所有赛道")
        Me.s400.UseVisualStyleBackColor = False
        Me.s400.Visible = False
        '
        's500
        '
        Me.s500.AutoSize = True
        Me.s500.BackColor = System.Drawing.Color.Black
        Me.s500.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s500.ForeColor = System.Drawing.Color.Gainsboro
        Me.s500.Location = New System.Drawing.Point(186, 434)
        Me.s500.Name = "s500"
        Me.s500.Size = New System.Drawing.Size(107, 20)
        Me.s500.TabIndex = 280
        Me.s500.Text = "日本(全部)"
        Me.ToolTip1.SetToolTip(Me.s500, "选择该国家所有赛道")
        Me.s500.UseVisualStyleBackColor = False
        Me.s500.Visible = False
        '
        's600
        '
        Me.s600.AutoSize = True
        Me.s600.BackColor = System.Drawing.Color.Black
        Me.s600.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s600.ForeColor = System.Drawing.Color.Gainsboro
        Me.s600.Location = New System.Drawing.Point(186, 487)
        Me.s600.Name = "s600"
        Me.s600.Size = New System.Drawing.Size(107, 20)
        Me.s600.TabIndex = 287
        Me.s600.Text = "美国(全部)"
        Me.ToolTip1.SetToolTip(Me.s600, "选择该国家所有赛道")
        Me.s600.UseVisualStyleBackColor = False
        Me.s600.Visible = False
        '
        's700
        '
        Me.s700.AutoSize = True
        Me.s700.BackColor = System.Drawing.Color.Black
        Me.s700.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s700.ForeColor = System.Drawing.Color.Gainsboro
        Me.s700.Location = New System.Drawing.Point(192, 550)
        Me.s700.Name = "s700"
        Me.s700.Size = New System.Drawing.Size(107, 20)
        Me.s700.TabIndex = 294
        Me.s700.Text = "特殊(全部)"
        Me.ToolTip1.SetToolTip(Me.s700, "选择该国家所有赛道")
        Me.s700.UseVisualStyleBackColor = False
        Me.s700.Visible = False
        '
        'sall
        '
        Me.sall.AutoSize = True
        Me.sall.BackColor = System.Drawing.Color.Black
        Me.sall.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.sall.ForeColor = System.Drawing.Color.Gainsboro
        Me.sall.Location = New System.Drawing.Point(186, 674)
        Me.sall.Name = "sall"
        Me.sall.Size = New System.Drawing.Size(91, 20)
        Me.sall.TabIndex = 315
        Me.sall.Text = "全部全选"
        Me.ToolTip1.SetToolTip(Me.sall, "选择该国家所有赛道")
        Me.sall.UseVisualStyleBackColor = False
        Me.sall.Visible = False
        '
        'w0
        '
        Me.w0.AutoSize = True
        Me.w0.BackColor = System.Drawing.Color.Black
        Me.w0.ForeColor = System.Drawing.Color.Gainsboro
        Me.w0.Location = New System.Drawing.Point(6, 11)
        Me.w0.Name = "w0"
        Me.w0.Size = New System.Drawing.Size(59, 16)
        Me.w0.TabIndex = 317
        Me.w0.TabStop = True
        Me.w0.Text = "好天气"
        Me.ToolTip1.SetToolTip(Me.w0, "天气或者损坏")
        Me.w0.UseVisualStyleBackColor = False
        Me.w0.Visible = False
        '
        'w1
        '
        Me.w1.AutoSize = True
        Me.w1.BackColor = System.Drawing.Color.Black
        Me.w1.ForeColor = System.Drawing.Color.Gainsboro
        Me.w1.Location = New System.Drawing.Point(70, 11)
        Me.w1.Name = "w1"
        Me.w1.Size = New System.Drawing.Size(71, 16)
        Me.w1.TabIndex = 318
        Me.w1.TabStop = True
        Me.w1.Text = "随机天气"
        Me.ToolTip1.SetToolTip(Me.w1, "天气或者损坏")
        Me.w1.UseVisualStyleBackColor = False
        Me.w1.Visible = False
        '
        'w2
        '
        Me.w2.AutoSize = True
        Me.w2.BackColor = System.Drawing.Color.Black
        Me.w2.ForeColor = System.Drawing.Color.Gainsboro
        Me.w2.Location = New System.Drawing.Point(147, 11)
        Me.w2.Name = "w2"
        Me.w2.Size = New System.Drawing.Size(59, 16)
        Me.w2.TabIndex = 319
        Me.w2.TabStop = True
        Me.w2.Text = "坏天气"
        Me.ToolTip1.SetToolTip(Me.w2, "天气或者损坏")
        Me.w2.UseVisualStyleBackColor = False
        Me.w2.Visible = False
        '
        'd0
        '
        Me.d0.AutoSize = True
        Me.d0.BackColor = System.Drawing.Color.Black
        Me.d0.ForeColor = System.Drawing.Color.Gainsboro
        Me.d0.Location = New System.Drawing.Point(6, 10)
        Me.d0.Name = "d0"
        Me.d0.Size = New System.Drawing.Size(59, 16)
        Me.d0.TabIndex = 320
        Me.d0.TabStop = True
        Me.d0.Text = "损坏关"
        Me.ToolTip1.SetToolTip(Me.d0, "天气或者损坏")
        Me.d0.UseVisualStyleBackColor = False
        Me.d0.Visible = False
        '
        'd1
        '
        Me.d1.AutoSize = True
        Me.d1.BackColor = System.Drawing.Color.Black
        Me.d1.ForeColor = System.Drawing.Color.Gainsboro
        Me.d1.Location = New System.Drawing.Point(73, 10)
        Me.d1.Name = "d1"
        Me.d1.Size = New System.Drawing.Size(47, 16)
        Me.d1.TabIndex = 321
        Me.d1.TabStop = True
        Me.d1.Text = "安全"
        Me.ToolTip1.SetToolTip(Me.d1, "天气或者损坏")
        Me.d1.UseVisualStyleBackColor = False
        Me.d1.Visible = False
        '
        'd2
        '
        Me.d2.AutoSize = True
        Me.d2.BackColor = System.Drawing.Color.Black
        Me.d2.ForeColor = System.Drawing.Color.Gainsboro
        Me.d2.Location = New System.Drawing.Point(131, 10)
        Me.d2.Name = "d2"
        Me.d2.Size = New System.Drawing.Size(47, 16)
        Me.d2.TabIndex = 322
        Me.d2.TabStop = True
        Me.d2.Text = "减少"
        Me.ToolTip1.SetToolTip(Me.d2, "天气或者损坏")
        Me.d2.UseVisualStyleBackColor = False
        Me.d2.Visible = False
        '
        'd3
        '
        Me.d3.AutoSize = True
        Me.d3.BackColor = System.Drawing.Color.Black
        Me.d3.ForeColor = System.Drawing.Color.Gainsboro
        Me.d3.Location = New System.Drawing.Point(189, 10)
        Me.d3.Name = "d3"
        Me.d3.Size = New System.Drawing.Size(47, 16)
        Me.d3.TabIndex = 323
        Me.d3.TabStop = True
        Me.d3.Text = "现实"
        Me.ToolTip1.SetToolTip(Me.d3, "天气或者损坏")
        Me.d3.UseVisualStyleBackColor = False
        Me.d3.Visible = False
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mainmenu, Me.RunmeToolStripMenuItem, Me.volToolStripMenuItem, Me.BudinToolStripMenuItem, Me.help, Me.ToolStripMenuItem12})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(1016, 24)
        Me.MainMenu1.TabIndex = 144
        '
        'mainmenu
        '
        Me.mainmenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.homepage, Me.rules, Me.FindgamewhereToolStripMenuItem, Me.inputuid, Me.ShowonlineToolStripMenuItem, Me.quit, Me.SetnicknameToolStripMenuItem})
        Me.mainmenu.Enabled = False
        Me.mainmenu.Name = "mainmenu"
        Me.mainmenu.Size = New System.Drawing.Size(53, 20)
        Me.mainmenu.Text = "主菜单"
        '
        'homepage
        '
        Me.homepage.Name = "homepage"
        Me.homepage.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.homepage.Size = New System.Drawing.Size(166, 22)
        Me.homepage.Text = "显示首页"
        '
        'rules
        '
        Me.rules.Name = "rules"
        Me.rules.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.rules.Size = New System.Drawing.Size(166, 22)
        Me.rules.Text = "比赛规则"
        Me.rules.Visible = False
        '
        'FindgamewhereToolStripMenuItem
        '
        Me.FindgamewhereToolStripMenuItem.Name = "FindgamewhereToolStripMenuItem"
        Me.FindgamewhereToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.FindgamewhereToolStripMenuItem.Text = "游戏路径"
        '
        'inputuid
        '
        Me.inputuid.Name = "inputuid"
        Me.inputuid.Size = New System.Drawing.Size(166, 22)
        Me.inputuid.Text = "车手英文名"
        '
        'ShowonlineToolStripMenuItem
        '
        Me.ShowonlineToolStripMenuItem.Name = "ShowonlineToolStripMenuItem"
        Me.ShowonlineToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.ShowonlineToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ShowonlineToolStripMenuItem.Text = "在线列表"
        '
        'quit
        '
        Me.quit.Name = "quit"
        Me.quit.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.quit.Size = New System.Drawing.Size(166, 22)
        Me.quit.Text = "退出"
        '
        'SetnicknameToolStripMenuItem
        '
        Me.SetnicknameToolStripMenuItem.Name = "SetnicknameToolStripMenuItem"
        Me.SetnicknameToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SetnicknameToolStripMenuItem.Text = "您游戏中的英文名"
        Me.SetnicknameToolStripMenuItem.Visible = False
        '
        'RunmeToolStripMenuItem
        '
        Me.RunmeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RBRnetToolStripMenuItem, Me.RichardBurnsRallyToolStripMenuItem, Me.RestartToolStripMenuItem})
        Me.RunmeToolStripMenuItem.Enabled = False
        Me.RunmeToolStripMenuItem.Name = "RunmeToolStripMenuItem"
        Me.RunmeToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.RunmeToolStripMenuItem.Text = "执行"
        '
        'RBRnetToolStripMenuItem
        '
        Me.RBRnetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RBRnet3ToolStripMenuItem, Me.RBRnet2ToolStripMenuItem, Me.RBRnet22ToolStripMenuItem})
        Me.RBRnetToolStripMenuItem.Name = "RBRnetToolStripMenuItem"
        Me.RBRnetToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.RBRnetToolStripMenuItem.Text = "RBRnet 组件直接启动"
        '
        'RBRnet3ToolStripMenuItem
        '
        Me.RBRnet3ToolStripMenuItem.Name = "RBRnet3ToolStripMenuItem"
        Me.RBRnet3ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RBRnet3ToolStripMenuItem.Text = "RBRnet3.0"
        '
        'RBRnet2ToolStripMenuItem
        '
        Me.RBRnet2ToolStripMenuItem.Name = "RBRnet2ToolStripMenuItem"
        Me.RBRnet2ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RBRnet2ToolStripMenuItem.Text = "RBRnet2.2"
        '
        'RBRnet22ToolStripMenuItem
        '
        Me.RBRnet22ToolStripMenuItem.Name = "RBRnet22ToolStripMenuItem"
        Me.RBRnet22ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RBRnet22ToolStripMenuItem.Text = "RBRnet2.2 纯服版"
        '
        'RichardBurnsRallyToolStripMenuItem
        '
        Me.RichardBurnsRallyToolStripMenuItem.Name = "RichardBurnsRallyToolStripMenuItem"
        Me.RichardBurnsRallyToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.RichardBurnsRallyToolStripMenuItem.Text = "打开RBR游戏文件夹"
        '
        'RestartToolStripMenuItem
        '
        Me.RestartToolStripMenuItem.Name = "RestartToolStripMenuItem"
        Me.RestartToolStripMenuItem.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.RestartToolStripMenuItem.Size = New System.Drawing.Size(285, 22)
        Me.RestartToolStripMenuItem.Text = "倒数 重启/关机/取消"
        '
        'volToolStripMenuItem
        '
        Me.volToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.vol0ToolStripMenuItem, Me.vol10ToolStripMenuItem, Me.vol20ToolStripMenuItem, Me.vol30ToolStripMenuItem, Me.vol40ToolStripMenuItem, Me.vol50ToolStripMenuItem, Me.vol60ToolStripMenuItem, Me.vol70ToolStripMenuItem, Me.vol80ToolStripMenuItem, Me.vol90ToolStripMenuItem, Me.vol100ToolStripMenuItem})
        Me.volToolStripMenuItem.Enabled = False
        Me.volToolStripMenuItem.Name = "volToolStripMenuItem"
        Me.volToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.volToolStripMenuItem.Text = "音量"
        Me.volToolStripMenuItem.Visible = False
        '
        'vol0ToolStripMenuItem
        '
        Me.vol0ToolStripMenuItem.Name = "vol0ToolStripMenuItem"
        Me.vol0ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.vol0ToolStripMenuItem.Text = "静音"
        '
        'vol10ToolStripMenuItem
        '
        Me.vol10ToolStripMenuItem.Name = "vol10ToolStripMenuItem"
        Me.vol10ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.vol10ToolStripMenuItem.Text = "10%"
        '
        'vol20ToolStripMenuItem
        '
        Me.vol20ToolStripMenuItem.Name = "vol20ToolStripMenuItem"
        Me.vol20ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.vol20ToolStripMenuItem.Text = "20%"
        '
        'vol30ToolStripMenuItem
        '
        Me.vol30ToolStripMenuItem.Name = "vol30ToolStripMenuItem"
        Me.vol30ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.vol30ToolStripMenuItem.Text = "30%"
        '
        'vol40ToolStripMenuItem
        '
        Me.vol40ToolStripMenuItem.Name = "vol40ToolStripMenuItem"
        Me.vol40ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.vol40ToolStripMenuItem.Text = "40%"
        '
        'vol50ToolStripMenuItem
        '
        Me.vol50ToolStripMenuItem.Name = "vol50ToolStripMenuItem"
        Me.vol50ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.vol50ToolStripMenuItem.Text = "50%"
        '
        'vol60ToolStripMenuItem
        '
        Me.vol60ToolStripMenuItem.Name = "vol60ToolStripMenuItem"
        Me.vol60ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.vol60ToolStripMenuItem.Text = "60%"
        '
        'vol70ToolStripMenuItem
        '
        Me.vol70ToolStripMenuItem.Name = "vol70ToolStripMenuItem"
        Me.vol70ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.vol70ToolStripMenuItem.Text = "70%"
        '
        'vol80ToolStripMenuItem
        '
        Me.vol80ToolStripMenuItem.Name = "vol80ToolStripMenuItem"
        Me.vol80ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.vol80ToolStripMenuItem.Text = "80%"
        '
        'vol90ToolStripMenuItem
        '
        Me.vol90ToolStripMenuItem.Name = "vol90ToolStripMenuItem"
        Me.vol90ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.vol90ToolStripMenuItem.Text = "90%"
        '
        'vol100ToolStripMenuItem
        '
        Me.vol100ToolStripMenuItem.Name = "vol100ToolStripMenuItem"
        Me.vol100ToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.vol100ToolStripMenuItem.Text = "100%"
        '
        'BudinToolStripMenuItem
        '
        Me.BudinToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmodToolStripMenuItem, Me.CamhackToolStripMenuItem})
        Me.BudinToolStripMenuItem.Name = "BudinToolStripMenuItem"
        Me.BudinToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.BudinToolStripMenuItem.Text = "补丁"
        Me.BudinToolStripMenuItem.Visible = False
        '
        'CmodToolStripMenuItem
        '
        Me.CmodToolStripMenuItem.Name = "CmodToolStripMenuItem"
        Me.CmodToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CmodToolStripMenuItem.Text = "RBR联赛物理检测工具"
        '
        'CamhackToolStripMenuItem
        '
        Me.CamhackToolStripMenuItem.Name = "CamhackToolStripMenuItem"
        Me.CamhackToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.CamhackToolStripMenuItem.Text = "宽屏补丁(游戏中按*)"
        '
        'help
        '
        Me.help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.readme, Me.forsoft, Me.LiuyanToolStripMenuItem, Me.fordesign, Me.separator1, Me.adminlogin, Me.UpracedateToolStripMenuItem, Me.separator2, Me.updatesoft, Me.separator3, Me.HowtosetlanToolStripMenuItem, Me.NowipToolStripMenuItem, Me.BeforeipToolStripMenuItem})
        Me.help.Enabled = False
        Me.help.Name = "help"
        Me.help.Size = New System.Drawing.Size(41, 20)
        Me.help.Text = "帮助"
        '
        'readme
        '
        Me.readme.Name = "readme"
        Me.readme.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.readme.Size = New System.Drawing.Size(166, 22)
        Me.readme.Text = "使用说明"
        '
        'forsoft
        '
        Me.forsoft.Name = "forsoft"
        Me.forsoft.Size = New System.Drawing.Size(166, 22)
        Me.forsoft.Text = "关于本软件"
        '
        'LiuyanToolStripMenuItem
        '
        Me.LiuyanToolStripMenuItem.Name = "LiuyanToolStripMenuItem"
        Me.LiuyanToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.LiuyanToolStripMenuItem.Text = "意见和建议"
        '
        'fordesign
        '
        Me.fordesign.Name = "fordesign"
        Me.fordesign.Size = New System.Drawing.Size(166, 22)
        Me.fordesign.Text = "关于作者"
        '
        'separator1
        '
        Me.separator1.Enabled = False
        Me.separator1.Name = "separator1"
        Me.separator1.Size = New System.Drawing.Size(166, 22)
        Me.separator1.Text = " ------"
        '
        'adminlogin
        '
        Me.adminlogin.Name = "adminlogin"
        Me.adminlogin.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.adminlogin.Size = New System.Drawing.Size(166, 22)
        Me.adminlogin.Text = "后台管理"
        Me.adminlogin.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'UpracedateToolStripMenuItem
        '
        Me.UpracedateToolStripMenuItem.Name = "UpracedateToolStripMenuItem"
        Me.UpracedateToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.UpracedateToolStripMenuItem.Text = "同步成绩"
        '
        'separator2
        '
        Me.separator2.Enabled = False
        Me.separator2.Name = "separator2"
        Me.separator2.Size = New System.Drawing.Size(166, 22)
        Me.separator2.Text = " ------"
        '
        'updatesoft
        '
        Me.updatesoft.Name = "updatesoft"
        Me.updatesoft.Size = New System.Drawing.Size(166, 22)
        Me.updatesoft.Text = "在线升级"
        '
        'separator3
        '
        Me.separator3.Enabled = False
        Me.separator3.Name = "separator3"
        Me.separator3.Size = New System.Drawing.Size(166, 22)
        Me.separator3.Text = " ------"
        '
        'HowtosetlanToolStripMenuItem
        '
        Me.HowtosetlanToolStripMenuItem.Name = "HowtosetlanToolStripMenuItem"
        Me.HowtosetlanToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.HowtosetlanToolStripMenuItem.Text = "如何设置端口映射"
        '
        'NowipToolStripMenuItem
        '
        Me.NowipToolStripMenuItem.Enabled = False
        Me.NowipToolStripMenuItem.Name = "NowipToolStripMenuItem"
        Me.NowipToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.NowipToolStripMenuItem.Text = "..."
        '
        'BeforeipToolStripMenuItem
        '
        Me.BeforeipToolStripMenuItem.Enabled = False
        Me.BeforeipToolStripMenuItem.Name = "BeforeipToolStripMenuItem"
        Me.BeforeipToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.BeforeipToolStripMenuItem.Text = "..."
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(12, 20)
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(1, 24)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(6, 12)
        Me.Command1.TabIndex = 0
        Me.Command1.Text = "请稍候，正在初始化 ... "
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(868, 238)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(189, 167)
        Me.WebBrowser1.TabIndex = 8
        '
        'b81
        '
        Me.b81.Cursor = System.Windows.Forms.Cursors.Default
        Me.b81.Image = CType(resources.GetObject("b81.Image"), System.Drawing.Image)
        Me.b81.Location = New System.Drawing.Point(0, 432)
        Me.b81.Name = "b81"
        Me.b81.Size = New System.Drawing.Size(171, 37)
        Me.b81.TabIndex = 125
        Me.b81.TabStop = False
        '
        'b82
        '
        Me.b82.Cursor = System.Windows.Forms.Cursors.Default
        Me.b82.Image = CType(resources.GetObject("b82.Image"), System.Drawing.Image)
        Me.b82.Location = New System.Drawing.Point(0, 432)
        Me.b82.Name = "b82"
        Me.b82.Size = New System.Drawing.Size(171, 37)
        Me.b82.TabIndex = 126
        Me.b82.TabStop = False
        '
        'b71
        '
        Me.b71.Cursor = System.Windows.Forms.Cursors.Default
        Me.b71.Image = CType(resources.GetObject("b71.Image"), System.Drawing.Image)
        Me.b71.Location = New System.Drawing.Point(0, 392)
        Me.b71.Name = "b71"
        Me.b71.Size = New System.Drawing.Size(171, 37)
        Me.b71.TabIndex = 127
        Me.b71.TabStop = False
        '
        'b72
        '
        Me.b72.Cursor = System.Windows.Forms.Cursors.Default
        Me.b72.Image = CType(resources.GetObject("b72.Image"), System.Drawing.Image)
        Me.b72.Location = New System.Drawing.Point(0, 392)
        Me.b72.Name = "b72"
        Me.b72.Size = New System.Drawing.Size(171, 37)
        Me.b72.TabIndex = 128
        Me.b72.TabStop = False
        '
        'b61
        '
        Me.b61.Cursor = System.Windows.Forms.Cursors.Default
        Me.b61.Image = CType(resources.GetObject("b61.Image"), System.Drawing.Image)
        Me.b61.Location = New System.Drawing.Point(0, 352)
        Me.b61.Name = "b61"
        Me.b61.Size = New System.Drawing.Size(171, 37)
        Me.b61.TabIndex = 129
        Me.b61.TabStop = False
        '
        'b62
        '
        Me.b62.Cursor = System.Windows.Forms.Cursors.Default
        Me.b62.Image = CType(resources.GetObject("b62.Image"), System.Drawing.Image)
        Me.b62.Location = New System.Drawing.Point(0, 352)
        Me.b62.Name = "b62"
        Me.b62.Size = New System.Drawing.Size(171, 37)
        Me.b62.TabIndex = 130
        Me.b62.TabStop = False
        '
        'b51
        '
        Me.b51.Cursor = System.Windows.Forms.Cursors.Default
        Me.b51.Image = CType(resources.GetObject("b51.Image"), System.Drawing.Image)
        Me.b51.Location = New System.Drawing.Point(0, 472)
        Me.b51.Name = "b51"
        Me.b51.Size = New System.Drawing.Size(171, 37)
        Me.b51.TabIndex = 131
        Me.b51.TabStop = False
        Me.b51.Visible = False
        '
        'b52
        '
        Me.b52.Cursor = System.Windows.Forms.Cursors.Default
        Me.b52.Image = CType(resources.GetObject("b52.Image"), System.Drawing.Image)
        Me.b52.Location = New System.Drawing.Point(0, 472)
        Me.b52.Name = "b52"
        Me.b52.Size = New System.Drawing.Size(171, 37)
        Me.b52.TabIndex = 132
        Me.b52.TabStop = False
        Me.b52.Visible = False
        '
        'b41
        '
        Me.b41.Cursor = System.Windows.Forms.Cursors.Default
        Me.b41.Image = CType(resources.GetObject("b41.Image"), System.Drawing.Image)
        Me.b41.Location = New System.Drawing.Point(0, 312)
        Me.b41.Name = "b41"
        Me.b41.Size = New System.Drawing.Size(171, 37)
        Me.b41.TabIndex = 133
        Me.b41.TabStop = False
        Me.b41.Visible = False
        '
        'b42
        '
        Me.b42.Cursor = System.Windows.Forms.Cursors.Default
        Me.b42.Image = CType(resources.GetObject("b42.Image"), System.Drawing.Image)
        Me.b42.Location = New System.Drawing.Point(0, 312)
        Me.b42.Name = "b42"
        Me.b42.Size = New System.Drawing.Size(171, 37)
        Me.b42.TabIndex = 134
        Me.b42.TabStop = False
        Me.b42.Visible = False
        '
        'b31
        '
        Me.b31.Cursor = System.Windows.Forms.Cursors.Default
        Me.b31.Image = CType(resources.GetObject("b31.Image"), System.Drawing.Image)
        Me.b31.Location = New System.Drawing.Point(0, 272)
        Me.b31.Name = "b31"
        Me.b31.Size = New System.Drawing.Size(171, 37)
        Me.b31.TabIndex = 135
        Me.b31.TabStop = False
        Me.b31.Visible = False
        '
        'b32
        '
        Me.b32.Cursor = System.Windows.Forms.Cursors.Default
        Me.b32.Image = CType(resources.GetObject("b32.Image"), System.Drawing.Image)
        Me.b32.Location = New System.Drawing.Point(0, 272)
        Me.b32.Name = "b32"
        Me.b32.Size = New System.Drawing.Size(171, 37)
        Me.b32.TabIndex = 136
        Me.b32.TabStop = False
        Me.b32.Visible = False
        '
        'b21
        '
        Me.b21.Cursor = System.Windows.Forms.Cursors.Default
        Me.b21.Image = CType(resources.GetObject("b21.Image"), System.Drawing.Image)
        Me.b21.Location = New System.Drawing.Point(0, 232)
        Me.b21.Name = "b21"
        Me.b21.Size = New System.Drawing.Size(171, 37)
        Me.b21.TabIndex = 137
        Me.b21.TabStop = False
        '
        'b22
        '
        Me.b22.Cursor = System.Windows.Forms.Cursors.Default
        Me.b22.Image = CType(resources.GetObject("b22.Image"), System.Drawing.Image)
        Me.b22.Location = New System.Drawing.Point(0, 232)
        Me.b22.Name = "b22"
        Me.b22.Size = New System.Drawing.Size(171, 37)
        Me.b22.TabIndex = 138
        Me.b22.TabStop = False
        '
        'b11
        '
        Me.b11.BackColor = System.Drawing.Color.Transparent
        Me.b11.Cursor = System.Windows.Forms.Cursors.Default
        Me.b11.Image = CType(resources.GetObject("b11.Image"), System.Drawing.Image)
        Me.b11.Location = New System.Drawing.Point(0, 192)
        Me.b11.Name = "b11"
        Me.b11.Size = New System.Drawing.Size(171, 37)
        Me.b11.TabIndex = 139
        Me.b11.TabStop = False
        Me.b11.Visible = False
        '
        'b12
        '
        Me.b12.Cursor = System.Windows.Forms.Cursors.Default
        Me.b12.Image = CType(resources.GetObject("b12.Image"), System.Drawing.Image)
        Me.b12.Location = New System.Drawing.Point(0, 192)
        Me.b12.Name = "b12"
        Me.b12.Size = New System.Drawing.Size(171, 37)
        Me.b12.TabIndex = 140
        Me.b12.TabStop = False
        Me.b12.Visible = False
        '
        '_Label1_14
        '
        Me._Label1_14.BackColor = System.Drawing.Color.Transparent
        Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_14.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_14.ForeColor = System.Drawing.Color.Black
        Me.Label1.SetIndex(Me._Label1_14, CType(14, Short))
        Me._Label1_14.Location = New System.Drawing.Point(976, 646)
        Me._Label1_14.Name = "_Label1_14"
        Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_14.Size = New System.Drawing.Size(160, 19)
        Me._Label1_14.TabIndex = 23
        Me._Label1_14.Text = "论坛精华: .."
        Me._Label1_14.Visible = False
        '
        '_Label1_13
        '
        Me._Label1_13.BackColor = System.Drawing.Color.Transparent
        Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_13.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_13.ForeColor = System.Drawing.Color.Black
        Me.Label1.SetIndex(Me._Label1_13, CType(13, Short))
        Me._Label1_13.Location = New System.Drawing.Point(976, 621)
        Me._Label1_13.Name = "_Label1_13"
        Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_13.Size = New System.Drawing.Size(160, 19)
        Me._Label1_13.TabIndex = 22
        Me._Label1_13.Text = "论坛人品: .."
        Me._Label1_13.Visible = False
        '
        '_Label1_12
        '
        Me._Label1_12.BackColor = System.Drawing.Color.Transparent
        Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_12.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_12.ForeColor = System.Drawing.Color.Black
        Me.Label1.SetIndex(Me._Label1_12, CType(12, Short))
        Me._Label1_12.Location = New System.Drawing.Point(976, 595)
        Me._Label1_12.Name = "_Label1_12"
        Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_12.Size = New System.Drawing.Size(160, 19)
        Me._Label1_12.TabIndex = 21
        Me._Label1_12.Text = "论坛金钱: .."
        Me._Label1_12.Visible = False
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.Color.Transparent
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_11.ForeColor = System.Drawing.Color.Black
        Me._Label1_11.Image = My.Resources._6lenbg_2
        Me.Label1.SetIndex(Me._Label1_11, CType(11, Short))
        Me._Label1_11.Location = New System.Drawing.Point(11, 621)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(160, 19)
        Me._Label1_11.TabIndex = 20
        Me._Label1_11.Visible = False
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.Color.Transparent
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_10.ForeColor = System.Drawing.Color.Black
        Me._Label1_10.Image = My.Resources._6lenbg_2
        Me.Label1.SetIndex(Me._Label1_10, CType(10, Short))
        Me._Label1_10.Location = New System.Drawing.Point(8, 595)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(160, 19)
        Me._Label1_10.TabIndex = 19
        Me._Label1_10.Visible = False
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.Color.Transparent
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_9.ForeColor = System.Drawing.Color.Black
        Me._Label1_9.Image = My.Resources._6lenbg_2
        Me.Label1.SetIndex(Me._Label1_9, CType(9, Short))
        Me._Label1_9.Location = New System.Drawing.Point(936, 475)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(160, 19)
        Me._Label1_9.TabIndex = 18
        Me._Label1_9.Text = "论坛发贴: .."
        Me._Label1_9.Visible = False
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.Color.Transparent
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_8.ForeColor = System.Drawing.Color.Black
        Me._Label1_8.Image = My.Resources._6lenbg_2
        Me.Label1.SetIndex(Me._Label1_8, CType(8, Short))
        Me._Label1_8.Location = New System.Drawing.Point(976, 445)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(160, 19)
        Me._Label1_8.TabIndex = 17
        Me._Label1_8.Text = "论坛权限: .."
        Me._Label1_8.Visible = False
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.Color.Black
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_7.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label1.SetIndex(Me._Label1_7, CType(7, Short))
        Me._Label1_7.Location = New System.Drawing.Point(776, 653)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(126, 19)
        Me._Label1_7.TabIndex = 16
        Me._Label1_7.Text = "USER:120"
        Me._Label1_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label1_7.Visible = False
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.Color.Transparent
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_6.ForeColor = System.Drawing.Color.Black
        Me._Label1_6.Image = My.Resources._6lenbg_2
        Me.Label1.SetIndex(Me._Label1_6, CType(6, Short))
        Me._Label1_6.Location = New System.Drawing.Point(8, 644)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(160, 19)
        Me._Label1_6.TabIndex = 15
        Me._Label1_6.Visible = False
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.Color.Transparent
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_5.ForeColor = System.Drawing.Color.Black
        Me._Label1_5.Image = My.Resources._6lenbg_2
        Me.Label1.SetIndex(Me._Label1_5, CType(5, Short))
        Me._Label1_5.Location = New System.Drawing.Point(976, 410)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(160, 19)
        Me._Label1_5.TabIndex = 14
        Me._Label1_5.Text = "注册日期: .."
        Me._Label1_5.Visible = False
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.Color.Transparent
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_4.ForeColor = System.Drawing.Color.Black
        Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
        Me._Label1_4.Location = New System.Drawing.Point(976, 512)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(160, 19)
        Me._Label1_4.TabIndex = 13
        Me._Label1_4.Text = "获得差评: .."
        Me._Label1_4.Visible = False
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.Color.Transparent
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_3.ForeColor = System.Drawing.Color.Black
        Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
        Me._Label1_3.Location = New System.Drawing.Point(976, 540)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(160, 19)
        Me._Label1_3.TabIndex = 12
        Me._Label1_3.Text = "获得中评: .."
        Me._Label1_3.Visible = False
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_2.ForeColor = System.Drawing.Color.Black
        Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
        Me._Label1_2.Location = New System.Drawing.Point(976, 570)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(160, 19)
        Me._Label1_2.TabIndex = 11
        Me._Label1_2.Text = "获得好评: .."
        Me._Label1_2.Visible = False
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.Color.Transparent
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_1.ForeColor = System.Drawing.Color.Black
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(976, 477)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(160, 19)
        Me._Label1_1.TabIndex = 10
        Me._Label1_1.Text = "浏览人气: .."
        Me._Label1_1.Visible = False
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.Color.Transparent
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me._Label1_0.ForeColor = System.Drawing.Color.Black
        Me._Label1_0.Image = My.Resources._6lenbg_2
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(9, 670)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(160, 19)
        Me._Label1_0.TabIndex = 9
        Me._Label1_0.Visible = False
        '
        'Image3
        '
        Me.Image3.Image = CType(resources.GetObject("Image3.Image"), System.Drawing.Image)
        Me.Image3.Location = New System.Drawing.Point(1023, 24)
        Me.Image3.Name = "Image3"
        Me.Image3.Size = New System.Drawing.Size(1020, 160)
        Me.Image3.TabIndex = 141
        Me.Image3.TabStop = False
        Me.Image3.Visible = False
        '
        'Image2
        '
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(0, 24)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(1020, 160)
        Me.Image2.TabIndex = 142
        Me.Image2.TabStop = False
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(0, 179)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(1024, 680)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 143
        Me.Image1.TabStop = False
        '
        'image4
        '
        Me.image4.Image = CType(resources.GetObject("image4.Image"), System.Drawing.Image)
        Me.image4.Location = New System.Drawing.Point(177, 165)
        Me.image4.Name = "image4"
        Me.image4.Size = New System.Drawing.Size(848, 636)
        Me.image4.TabIndex = 145
        Me.image4.TabStop = False
        Me.image4.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(842, 267)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(123, 138)
        Me.PictureBox1.TabIndex = 148
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(715, 635)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(123, 138)
        Me.PictureBox2.TabIndex = 149
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(585, 672)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(123, 138)
        Me.PictureBox3.TabIndex = 150
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 20
        '
        'Timer4
        '
        Me.Timer4.Interval = 20
        '
        'Timer5
        '
        Me.Timer5.Interval = 20
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(787, 279)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(123, 138)
        Me.PictureBox4.TabIndex = 151
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(908, 646)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(123, 138)
        Me.PictureBox5.TabIndex = 152
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(667, 663)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(123, 138)
        Me.PictureBox6.TabIndex = 153
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label11.Location = New System.Drawing.Point(890, 335)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(126, 19)
        Me.Label11.TabIndex = 154
        Me.Label11.Text = "USER:120"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label11.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label12.Location = New System.Drawing.Point(255, 680)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(126, 19)
        Me.Label12.TabIndex = 155
        Me.Label12.Text = "SERVER:11"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(832, 451)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(119, 28)
        Me.Label13.TabIndex = 160
        Me.Label13.Text = "游戏端口:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Black
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(193, 351)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(119, 28)
        Me.Label14.TabIndex = 161
        Me.Label14.Text = "车手大名:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label14.Visible = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Black
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(872, 403)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(119, 28)
        Me.Label15.TabIndex = 162
        Me.Label15.Text = "房间密码:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(765, 317)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(119, 28)
        Me.Label16.TabIndex = 163
        Me.Label16.Text = "软件版本:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label16.Visible = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(211, 381)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(101, 28)
        Me.Label17.TabIndex = 164
        Me.Label17.Text = "(别用中文)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label17.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(634, 587)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(244, 49)
        Me.Button1.TabIndex = 165
        Me.Button1.Text = "创建房间"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(826, 475)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(104, 28)
        Me.Label18.TabIndex = 168
        Me.Label18.Text = "(默认2005)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label18.Visible = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Black
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(872, 467)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(119, 28)
        Me.Label19.TabIndex = 169
        Me.Label19.Text = "房间名字:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label19.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Black
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(864, 403)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(101, 28)
        Me.Label20.TabIndex = 171
        Me.Label20.Text = "(房号随机)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label20.Visible = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(819, 546)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(119, 28)
        Me.Label21.TabIndex = 172
        Me.Label21.Text = "房间介绍:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label21.Visible = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Black
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(935, 685)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(119, 28)
        Me.Label22.TabIndex = 175
        Me.Label22.Text = "(200字内)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label22.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(837, 540)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(289, 23)
        Me.ProgressBar1.TabIndex = 177
        Me.ProgressBar1.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(177, 174)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(848, 636)
        Me.PictureBox7.TabIndex = 178
        Me.PictureBox7.TabStop = False
        Me.PictureBox7.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Black
        Me.Label23.Font = New System.Drawing.Font("Impact", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.Label23.Location = New System.Drawing.Point(867, 208)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(75, 60)
        Me.Label23.TabIndex = 179
        Me.Label23.Text = "??"
        Me.Label23.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Black
        Me.Label24.Font = New System.Drawing.Font("Impact", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.Label24.Location = New System.Drawing.Point(893, 464)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 36)
        Me.Label24.TabIndex = 180
        Me.Label24.Text = "ROOM:"
        Me.Label24.Visible = False
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(-346, 595)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(448, 407)
        Me.WebBrowser2.TabIndex = 183
        Me.WebBrowser2.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "RichardBurnsRally.exe"
        Me.OpenFileDialog1.Filter = "找到RBR游戏主文件夹后点打开|*.exe"
        Me.OpenFileDialog1.Title = "找到RBR游戏主文件夹后"
        '
        'Process1
        '
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        'Timer6
        '
        Me.Timer6.Interval = 3000
        '
        'j11
        '
        Me.j11.BackColor = System.Drawing.Color.Transparent
        Me.j11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j11.Image = My.Resources.在线列表普通服图标
        Me.j11.Location = New System.Drawing.Point(208, 192)
        Me.j11.Name = "j11"
        Me.j11.Size = New System.Drawing.Size(44, 40)
        Me.j11.TabIndex = 188
        Me.j11.TabStop = False
        Me.j11.Visible = False
        '
        'j13
        '
        Me.j13.AutoSize = True
        Me.j13.BackColor = System.Drawing.Color.Black
        Me.j13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j13.Font = New System.Drawing.Font("Impact", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j13.ForeColor = System.Drawing.Color.Gainsboro
        Me.j13.Location = New System.Drawing.Point(457, 187)
        Me.j13.Name = "j13"
        Me.j13.Size = New System.Drawing.Size(27, 23)
        Me.j13.TabIndex = 189
        Me.j13.Text = "01"
        Me.j13.Visible = False
        '
        'j16
        '
        Me.j16.AutoSize = True
        Me.j16.BackColor = System.Drawing.Color.Black
        Me.j16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j16.ForeColor = System.Drawing.Color.Gainsboro
        Me.j16.Location = New System.Drawing.Point(282, 195)
        Me.j16.Name = "j16"
        Me.j16.Size = New System.Drawing.Size(499, 15)
        Me.j16.TabIndex = 190
        Me.j16.Text = "RBRnet 3.0   tortatec的房间XXX    在线:12 / 12    状态：等待加入    2013-3-17 PM 07:05:" & _
            "56"
        Me.j16.Visible = False
        '
        'j14
        '
        Me.j14.BackColor = System.Drawing.Color.Transparent
        Me.j14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j14.Image = My.Resources.锁2
        Me.j14.Location = New System.Drawing.Point(258, 214)
        Me.j14.Name = "j14"
        Me.j14.Size = New System.Drawing.Size(18, 18)
        Me.j14.TabIndex = 191
        Me.j14.TabStop = False
        Me.j14.Visible = False
        '
        'j17
        '
        Me.j17.AutoSize = True
        Me.j17.BackColor = System.Drawing.Color.Black
        Me.j17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j17.ForeColor = System.Drawing.Color.Gainsboro
        Me.j17.Location = New System.Drawing.Point(282, 214)
        Me.j17.Name = "j17"
        Me.j17.Size = New System.Drawing.Size(649, 15)
        Me.j17.TabIndex = 192
        Me.j17.Text = "房主:tortatec    说明:QQ群123456789，快来呀，请用基础王王王王王王王王王王王王王王王王王王王王王王王王王王王"
        Me.j17.Visible = False
        '
        'j12
        '
        Me.j12.BackColor = System.Drawing.Color.Transparent
        Me.j12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j12.Image = My.Resources.在线列表纯服图标
        Me.j12.Location = New System.Drawing.Point(186, 192)
        Me.j12.Name = "j12"
        Me.j12.Size = New System.Drawing.Size(44, 40)
        Me.j12.TabIndex = 193
        Me.j12.TabStop = False
        Me.j12.Visible = False
        '
        'j15
        '
        Me.j15.BackColor = System.Drawing.Color.Transparent
        Me.j15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j15.Image = My.Resources.未锁
        Me.j15.Location = New System.Drawing.Point(294, 209)
        Me.j15.Name = "j15"
        Me.j15.Size = New System.Drawing.Size(18, 18)
        Me.j15.TabIndex = 194
        Me.j15.TabStop = False
        Me.j15.Visible = False
        '
        'Timer11
        '
        Me.Timer11.Interval = 40
        '
        'j25
        '
        Me.j25.BackColor = System.Drawing.Color.Transparent
        Me.j25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j25.Image = My.Resources.未锁
        Me.j25.Location = New System.Drawing.Point(294, 272)
        Me.j25.Name = "j25"
        Me.j25.Size = New System.Drawing.Size(18, 18)
        Me.j25.TabIndex = 201
        Me.j25.TabStop = False
        Me.j25.Visible = False
        '
        'j22
        '
        Me.j22.BackColor = System.Drawing.Color.Transparent
        Me.j22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j22.Image = My.Resources.在线列表纯服图标
        Me.j22.Location = New System.Drawing.Point(186, 250)
        Me.j22.Name = "j22"
        Me.j22.Size = New System.Drawing.Size(44, 40)
        Me.j22.TabIndex = 200
        Me.j22.TabStop = False
        Me.j22.Visible = False
        '
        'j27
        '
        Me.j27.AutoSize = True
        Me.j27.BackColor = System.Drawing.Color.Black
        Me.j27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j27.ForeColor = System.Drawing.Color.Gainsboro
        Me.j27.Location = New System.Drawing.Point(282, 272)
        Me.j27.Name = "j27"
        Me.j27.Size = New System.Drawing.Size(649, 15)
        Me.j27.TabIndex = 199
        Me.j27.Text = "房主:tortatec    说明:QQ群123456789，快来呀，请用基础王王王王王王王王王王王王王王王王王王王王王王王王王王王"
        Me.j27.Visible = False
        '
        'j24
        '
        Me.j24.BackColor = System.Drawing.Color.Transparent
        Me.j24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j24.Image = My.Resources.锁2
        Me.j24.Location = New System.Drawing.Point(258, 272)
        Me.j24.Name = "j24"
        Me.j24.Size = New System.Drawing.Size(18, 18)
        Me.j24.TabIndex = 198
        Me.j24.TabStop = False
        Me.j24.Visible = False
        '
        'j21
        '
        Me.j21.BackColor = System.Drawing.Color.Transparent
        Me.j21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j21.Image = My.Resources.在线列表普通服图标
        Me.j21.Location = New System.Drawing.Point(208, 250)
        Me.j21.Name = "j21"
        Me.j21.Size = New System.Drawing.Size(44, 40)
        Me.j21.TabIndex = 195
        Me.j21.TabStop = False
        Me.j21.Visible = False
        '
        'j26
        '
        Me.j26.AutoSize = True
        Me.j26.BackColor = System.Drawing.Color.Black
        Me.j26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j26.ForeColor = System.Drawing.Color.Gainsboro
        Me.j26.Location = New System.Drawing.Point(282, 253)
        Me.j26.Name = "j26"
        Me.j26.Size = New System.Drawing.Size(499, 15)
        Me.j26.TabIndex = 197
        Me.j26.Text = "RBRnet 3.0   tortatec的房间XXX    在线:12 / 12    状态：等待加入    2013-3-17 PM 07:05:" & _
            "56"
        Me.j26.Visible = False
        '
        'j23
        '
        Me.j23.AutoSize = True
        Me.j23.BackColor = System.Drawing.Color.Black
        Me.j23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j23.Font = New System.Drawing.Font("Impact", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j23.ForeColor = System.Drawing.Color.Gainsboro
        Me.j23.Location = New System.Drawing.Point(254, 250)
        Me.j23.Name = "j23"
        Me.j23.Size = New System.Drawing.Size(30, 23)
        Me.j23.TabIndex = 196
        Me.j23.Text = "02"
        Me.j23.Visible = False
        '
        'j35
        '
        Me.j35.BackColor = System.Drawing.Color.Transparent
        Me.j35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j35.Image = My.Resources.未锁
        Me.j35.Location = New System.Drawing.Point(294, 336)
        Me.j35.Name = "j35"
        Me.j35.Size = New System.Drawing.Size(18, 18)
        Me.j35.TabIndex = 208
        Me.j35.TabStop = False
        Me.j35.Visible = False
        '
        'j32
        '
        Me.j32.BackColor = System.Drawing.Color.Transparent
        Me.j32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j32.Image = My.Resources.在线列表纯服图标
        Me.j32.Location = New System.Drawing.Point(186, 314)
        Me.j32.Name = "j32"
        Me.j32.Size = New System.Drawing.Size(44, 40)
        Me.j32.TabIndex = 207
        Me.j32.TabStop = False
        Me.j32.Visible = False
        '
        'j37
        '
        Me.j37.AutoSize = True
        Me.j37.BackColor = System.Drawing.Color.Black
        Me.j37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j37.ForeColor = System.Drawing.Color.Gainsboro
        Me.j37.Location = New System.Drawing.Point(282, 336)
        Me.j37.Name = "j37"
        Me.j37.Size = New System.Drawing.Size(649, 15)
        Me.j37.TabIndex = 206
        Me.j37.Text = "房主:tortatec    说明:QQ群123456789，快来呀，请用基础王王王王王王王王王王王王王王王王王王王王王王王王王王王"
        Me.j37.Visible = False
        '
        'j34
        '
        Me.j34.BackColor = System.Drawing.Color.Transparent
        Me.j34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j34.Image = My.Resources.锁2
        Me.j34.Location = New System.Drawing.Point(258, 336)
        Me.j34.Name = "j34"
        Me.j34.Size = New System.Drawing.Size(18, 18)
        Me.j34.TabIndex = 205
        Me.j34.TabStop = False
        Me.j34.Visible = False
        '
        'j31
        '
        Me.j31.BackColor = System.Drawing.Color.Transparent
        Me.j31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j31.Image = My.Resources.在线列表普通服图标
        Me.j31.Location = New System.Drawing.Point(208, 314)
        Me.j31.Name = "j31"
        Me.j31.Size = New System.Drawing.Size(44, 40)
        Me.j31.TabIndex = 202
        Me.j31.TabStop = False
        Me.j31.Visible = False
        '
        'j36
        '
        Me.j36.AutoSize = True
        Me.j36.BackColor = System.Drawing.Color.Black
        Me.j36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j36.ForeColor = System.Drawing.Color.Gainsboro
        Me.j36.Location = New System.Drawing.Point(282, 317)
        Me.j36.Name = "j36"
        Me.j36.Size = New System.Drawing.Size(499, 15)
        Me.j36.TabIndex = 204
        Me.j36.Text = "RBRnet 3.0   tortatec的房间XXX    在线:12 / 12    状态：等待加入    2013-3-17 PM 07:05:" & _
            "56"
        Me.j36.Visible = False
        '
        'j33
        '
        Me.j33.AutoSize = True
        Me.j33.BackColor = System.Drawing.Color.Black
        Me.j33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j33.Font = New System.Drawing.Font("Impact", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j33.ForeColor = System.Drawing.Color.Gainsboro
        Me.j33.Location = New System.Drawing.Point(254, 314)
        Me.j33.Name = "j33"
        Me.j33.Size = New System.Drawing.Size(30, 23)
        Me.j33.TabIndex = 203
        Me.j33.Text = "03"
        Me.j33.Visible = False
        '
        'j45
        '
        Me.j45.BackColor = System.Drawing.Color.Transparent
        Me.j45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j45.Image = My.Resources.未锁
        Me.j45.Location = New System.Drawing.Point(294, 396)
        Me.j45.Name = "j45"
        Me.j45.Size = New System.Drawing.Size(18, 18)
        Me.j45.TabIndex = 215
        Me.j45.TabStop = False
        Me.j45.Visible = False
        '
        'j42
        '
        Me.j42.BackColor = System.Drawing.Color.Transparent
        Me.j42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j42.Image = My.Resources.在线列表纯服图标
        Me.j42.Location = New System.Drawing.Point(186, 374)
        Me.j42.Name = "j42"
        Me.j42.Size = New System.Drawing.Size(44, 40)
        Me.j42.TabIndex = 214
        Me.j42.TabStop = False
        Me.j42.Visible = False
        '
        'j47
        '
        Me.j47.AutoSize = True
        Me.j47.BackColor = System.Drawing.Color.Black
        Me.j47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j47.ForeColor = System.Drawing.Color.Gainsboro
        Me.j47.Location = New System.Drawing.Point(189, 381)
        Me.j47.Name = "j47"
        Me.j47.Size = New System.Drawing.Size(649, 15)
        Me.j47.TabIndex = 213
        Me.j47.Text = "房主:tortatec    说明:QQ群123456789，快来呀，请用基础王王王王王王王王王王王王王王王王王王王王王王王王王王王"
        Me.j47.Visible = False
        '
        'j44
        '
        Me.j44.BackColor = System.Drawing.Color.Transparent
        Me.j44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j44.Image = My.Resources.锁2
        Me.j44.Location = New System.Drawing.Point(258, 396)
        Me.j44.Name = "j44"
        Me.j44.Size = New System.Drawing.Size(18, 18)
        Me.j44.TabIndex = 212
        Me.j44.TabStop = False
        Me.j44.Visible = False
        '
        'j41
        '
        Me.j41.BackColor = System.Drawing.Color.Transparent
        Me.j41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j41.Image = My.Resources.在线列表普通服图标
        Me.j41.Location = New System.Drawing.Point(208, 374)
        Me.j41.Name = "j41"
        Me.j41.Size = New System.Drawing.Size(44, 40)
        Me.j41.TabIndex = 209
        Me.j41.TabStop = False
        Me.j41.Visible = False
        '
        'j46
        '
        Me.j46.AutoSize = True
        Me.j46.BackColor = System.Drawing.Color.Black
        Me.j46.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j46.ForeColor = System.Drawing.Color.Gainsboro
        Me.j46.Location = New System.Drawing.Point(282, 377)
        Me.j46.Name = "j46"
        Me.j46.Size = New System.Drawing.Size(499, 15)
        Me.j46.TabIndex = 211
        Me.j46.Text = "RBRnet 3.0   tortatec的房间XXX    在线:12 / 12    状态：等待加入    2013-3-17 PM 07:05:" & _
            "56"
        Me.j46.Visible = False
        '
        'j43
        '
        Me.j43.AutoSize = True
        Me.j43.BackColor = System.Drawing.Color.Black
        Me.j43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j43.Font = New System.Drawing.Font("Impact", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j43.ForeColor = System.Drawing.Color.Gainsboro
        Me.j43.Location = New System.Drawing.Point(254, 374)
        Me.j43.Name = "j43"
        Me.j43.Size = New System.Drawing.Size(29, 23)
        Me.j43.TabIndex = 210
        Me.j43.Text = "04"
        Me.j43.Visible = False
        '
        'j55
        '
        Me.j55.BackColor = System.Drawing.Color.Transparent
        Me.j55.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j55.Image = My.Resources.未锁
        Me.j55.Location = New System.Drawing.Point(294, 452)
        Me.j55.Name = "j55"
        Me.j55.Size = New System.Drawing.Size(18, 18)
        Me.j55.TabIndex = 222
        Me.j55.TabStop = False
        Me.j55.Visible = False
        '
        'j52
        '
        Me.j52.BackColor = System.Drawing.Color.Transparent
        Me.j52.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j52.Image = My.Resources.在线列表纯服图标
        Me.j52.Location = New System.Drawing.Point(186, 430)
        Me.j52.Name = "j52"
        Me.j52.Size = New System.Drawing.Size(44, 40)
        Me.j52.TabIndex = 221
        Me.j52.TabStop = False
        Me.j52.Visible = False
        '
        'j57
        '
        Me.j57.AutoSize = True
        Me.j57.BackColor = System.Drawing.Color.Black
        Me.j57.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j57.ForeColor = System.Drawing.Color.Gainsboro
        Me.j57.Location = New System.Drawing.Point(282, 452)
        Me.j57.Name = "j57"
        Me.j57.Size = New System.Drawing.Size(649, 15)
        Me.j57.TabIndex = 220
        Me.j57.Text = "房主:tortatec    说明:QQ群123456789，快来呀，请用基础王王王王王王王王王王王王王王王王王王王王王王王王王王王"
        Me.j57.Visible = False
        '
        'j54
        '
        Me.j54.BackColor = System.Drawing.Color.Transparent
        Me.j54.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j54.Image = My.Resources.锁2
        Me.j54.Location = New System.Drawing.Point(258, 452)
        Me.j54.Name = "j54"
        Me.j54.Size = New System.Drawing.Size(18, 18)
        Me.j54.TabIndex = 219
        Me.j54.TabStop = False
        Me.j54.Visible = False
        '
        'j51
        '
        Me.j51.BackColor = System.Drawing.Color.Transparent
        Me.j51.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j51.Image = My.Resources.在线列表普通服图标
        Me.j51.Location = New System.Drawing.Point(208, 430)
        Me.j51.Name = "j51"
        Me.j51.Size = New System.Drawing.Size(44, 40)
        Me.j51.TabIndex = 216
        Me.j51.TabStop = False
        Me.j51.Visible = False
        '
        'j56
        '
        Me.j56.AutoSize = True
        Me.j56.BackColor = System.Drawing.Color.Black
        Me.j56.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j56.ForeColor = System.Drawing.Color.Gainsboro
        Me.j56.Location = New System.Drawing.Point(282, 433)
        Me.j56.Name = "j56"
        Me.j56.Size = New System.Drawing.Size(499, 15)
        Me.j56.TabIndex = 218
        Me.j56.Text = "RBRnet 3.0   tortatec的房间XXX    在线:12 / 12    状态：等待加入    2013-3-17 PM 07:05:" & _
            "56"
        Me.j56.Visible = False
        '
        'j53
        '
        Me.j53.AutoSize = True
        Me.j53.BackColor = System.Drawing.Color.Black
        Me.j53.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j53.Font = New System.Drawing.Font("Impact", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j53.ForeColor = System.Drawing.Color.Gainsboro
        Me.j53.Location = New System.Drawing.Point(254, 430)
        Me.j53.Name = "j53"
        Me.j53.Size = New System.Drawing.Size(30, 23)
        Me.j53.TabIndex = 217
        Me.j53.Text = "05"
        Me.j53.Visible = False
        '
        'j65
        '
        Me.j65.BackColor = System.Drawing.Color.Transparent
        Me.j65.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j65.Image = My.Resources.未锁
        Me.j65.Location = New System.Drawing.Point(294, 511)
        Me.j65.Name = "j65"
        Me.j65.Size = New System.Drawing.Size(18, 18)
        Me.j65.TabIndex = 229
        Me.j65.TabStop = False
        Me.j65.Visible = False
        '
        'j62
        '
        Me.j62.BackColor = System.Drawing.Color.Transparent
        Me.j62.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j62.Image = My.Resources.在线列表纯服图标
        Me.j62.Location = New System.Drawing.Point(186, 489)
        Me.j62.Name = "j62"
        Me.j62.Size = New System.Drawing.Size(44, 40)
        Me.j62.TabIndex = 228
        Me.j62.TabStop = False
        Me.j62.Visible = False
        '
        'j67
        '
        Me.j67.AutoSize = True
        Me.j67.BackColor = System.Drawing.Color.Black
        Me.j67.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j67.ForeColor = System.Drawing.Color.Gainsboro
        Me.j67.Location = New System.Drawing.Point(282, 511)
        Me.j67.Name = "j67"
        Me.j67.Size = New System.Drawing.Size(649, 15)
        Me.j67.TabIndex = 227
        Me.j67.Text = "房主:tortatec    说明:QQ群123456789，快来呀，请用基础王王王王王王王王王王王王王王王王王王王王王王王王王王王"
        Me.j67.Visible = False
        '
        'j64
        '
        Me.j64.BackColor = System.Drawing.Color.Transparent
        Me.j64.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j64.Image = My.Resources.锁2
        Me.j64.Location = New System.Drawing.Point(258, 511)
        Me.j64.Name = "j64"
        Me.j64.Size = New System.Drawing.Size(18, 18)
        Me.j64.TabIndex = 226
        Me.j64.TabStop = False
        Me.j64.Visible = False
        '
        'j61
        '
        Me.j61.BackColor = System.Drawing.Color.Transparent
        Me.j61.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j61.Image = My.Resources.在线列表普通服图标
        Me.j61.Location = New System.Drawing.Point(208, 489)
        Me.j61.Name = "j61"
        Me.j61.Size = New System.Drawing.Size(44, 40)
        Me.j61.TabIndex = 223
        Me.j61.TabStop = False
        Me.j61.Visible = False
        '
        'j66
        '
        Me.j66.AutoSize = True
        Me.j66.BackColor = System.Drawing.Color.Black
        Me.j66.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j66.ForeColor = System.Drawing.Color.Gainsboro
        Me.j66.Location = New System.Drawing.Point(282, 492)
        Me.j66.Name = "j66"
        Me.j66.Size = New System.Drawing.Size(499, 15)
        Me.j66.TabIndex = 225
        Me.j66.Text = "RBRnet 3.0   tortatec的房间XXX    在线:12 / 12    状态：等待加入    2013-3-17 PM 07:05:" & _
            "56"
        Me.j66.Visible = False
        '
        'j63
        '
        Me.j63.AutoSize = True
        Me.j63.BackColor = System.Drawing.Color.Black
        Me.j63.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j63.Font = New System.Drawing.Font("Impact", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j63.ForeColor = System.Drawing.Color.Gainsboro
        Me.j63.Location = New System.Drawing.Point(254, 489)
        Me.j63.Name = "j63"
        Me.j63.Size = New System.Drawing.Size(30, 23)
        Me.j63.TabIndex = 224
        Me.j63.Text = "06"
        Me.j63.Visible = False
        '
        'j75
        '
        Me.j75.BackColor = System.Drawing.Color.Transparent
        Me.j75.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j75.Image = My.Resources.未锁
        Me.j75.Location = New System.Drawing.Point(294, 574)
        Me.j75.Name = "j75"
        Me.j75.Size = New System.Drawing.Size(18, 18)
        Me.j75.TabIndex = 236
        Me.j75.TabStop = False
        Me.j75.Visible = False
        '
        'j72
        '
        Me.j72.BackColor = System.Drawing.Color.Transparent
        Me.j72.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j72.Image = My.Resources.在线列表纯服图标
        Me.j72.Location = New System.Drawing.Point(186, 552)
        Me.j72.Name = "j72"
        Me.j72.Size = New System.Drawing.Size(44, 40)
        Me.j72.TabIndex = 235
        Me.j72.TabStop = False
        Me.j72.Visible = False
        '
        'j77
        '
        Me.j77.AutoSize = True
        Me.j77.BackColor = System.Drawing.Color.Black
        Me.j77.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j77.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j77.ForeColor = System.Drawing.Color.Gainsboro
        Me.j77.Location = New System.Drawing.Point(282, 574)
        Me.j77.Name = "j77"
        Me.j77.Size = New System.Drawing.Size(649, 15)
        Me.j77.TabIndex = 234
        Me.j77.Text = "房主:tortatec    说明:QQ群123456789，快来呀，请用基础王王王王王王王王王王王王王王王王王王王王王王王王王王王"
        Me.j77.Visible = False
        '
        'j74
        '
        Me.j74.BackColor = System.Drawing.Color.Transparent
        Me.j74.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j74.Image = My.Resources.锁2
        Me.j74.Location = New System.Drawing.Point(258, 574)
        Me.j74.Name = "j74"
        Me.j74.Size = New System.Drawing.Size(18, 18)
        Me.j74.TabIndex = 233
        Me.j74.TabStop = False
        Me.j74.Visible = False
        '
        'j71
        '
        Me.j71.BackColor = System.Drawing.Color.Transparent
        Me.j71.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j71.Image = My.Resources.在线列表普通服图标
        Me.j71.Location = New System.Drawing.Point(208, 552)
        Me.j71.Name = "j71"
        Me.j71.Size = New System.Drawing.Size(44, 40)
        Me.j71.TabIndex = 230
        Me.j71.TabStop = False
        Me.j71.Visible = False
        '
        'j76
        '
        Me.j76.AutoSize = True
        Me.j76.BackColor = System.Drawing.Color.Black
        Me.j76.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j76.ForeColor = System.Drawing.Color.Gainsboro
        Me.j76.Location = New System.Drawing.Point(282, 555)
        Me.j76.Name = "j76"
        Me.j76.Size = New System.Drawing.Size(499, 15)
        Me.j76.TabIndex = 232
        Me.j76.Text = "RBRnet 3.0   tortatec的房间XXX    在线:12 / 12    状态：等待加入    2013-3-17 PM 07:05:" & _
            "56"
        Me.j76.Visible = False
        '
        'j73
        '
        Me.j73.AutoSize = True
        Me.j73.BackColor = System.Drawing.Color.Black
        Me.j73.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j73.Font = New System.Drawing.Font("Impact", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j73.ForeColor = System.Drawing.Color.Gainsboro
        Me.j73.Location = New System.Drawing.Point(254, 552)
        Me.j73.Name = "j73"
        Me.j73.Size = New System.Drawing.Size(27, 23)
        Me.j73.TabIndex = 231
        Me.j73.Text = "07"
        Me.j73.Visible = False
        '
        'j85
        '
        Me.j85.BackColor = System.Drawing.Color.Transparent
        Me.j85.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j85.Image = My.Resources.未锁
        Me.j85.Location = New System.Drawing.Point(294, 635)
        Me.j85.Name = "j85"
        Me.j85.Size = New System.Drawing.Size(18, 18)
        Me.j85.TabIndex = 243
        Me.j85.TabStop = False
        Me.j85.Visible = False
        '
        'j82
        '
        Me.j82.BackColor = System.Drawing.Color.Transparent
        Me.j82.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j82.Image = My.Resources.在线列表纯服图标
        Me.j82.Location = New System.Drawing.Point(186, 613)
        Me.j82.Name = "j82"
        Me.j82.Size = New System.Drawing.Size(44, 40)
        Me.j82.TabIndex = 242
        Me.j82.TabStop = False
        Me.j82.Visible = False
        '
        'j87
        '
        Me.j87.AutoSize = True
        Me.j87.BackColor = System.Drawing.Color.Black
        Me.j87.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j87.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j87.ForeColor = System.Drawing.Color.Gainsboro
        Me.j87.Location = New System.Drawing.Point(282, 635)
        Me.j87.Name = "j87"
        Me.j87.Size = New System.Drawing.Size(649, 15)
        Me.j87.TabIndex = 241
        Me.j87.Text = "房主:tortatec    说明:QQ群123456789，快来呀，请用基础王王王王王王王王王王王王王王王王王王王王王王王王王王王"
        Me.j87.Visible = False
        '
        'j84
        '
        Me.j84.BackColor = System.Drawing.Color.Transparent
        Me.j84.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j84.Image = My.Resources.锁2
        Me.j84.Location = New System.Drawing.Point(258, 635)
        Me.j84.Name = "j84"
        Me.j84.Size = New System.Drawing.Size(18, 18)
        Me.j84.TabIndex = 240
        Me.j84.TabStop = False
        Me.j84.Visible = False
        '
        'j81
        '
        Me.j81.BackColor = System.Drawing.Color.Transparent
        Me.j81.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j81.Image = My.Resources.在线列表普通服图标
        Me.j81.Location = New System.Drawing.Point(208, 613)
        Me.j81.Name = "j81"
        Me.j81.Size = New System.Drawing.Size(44, 40)
        Me.j81.TabIndex = 237
        Me.j81.TabStop = False
        Me.j81.Visible = False
        '
        'j86
        '
        Me.j86.AutoSize = True
        Me.j86.BackColor = System.Drawing.Color.Black
        Me.j86.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j86.ForeColor = System.Drawing.Color.Gainsboro
        Me.j86.Location = New System.Drawing.Point(282, 616)
        Me.j86.Name = "j86"
        Me.j86.Size = New System.Drawing.Size(499, 15)
        Me.j86.TabIndex = 239
        Me.j86.Text = "RBRnet 3.0   tortatec的房间XXX    在线:12 / 12    状态：等待加入    2013-3-17 PM 07:05:" & _
            "56"
        Me.j86.Visible = False
        '
        'j83
        '
        Me.j83.AutoSize = True
        Me.j83.BackColor = System.Drawing.Color.Black
        Me.j83.Cursor = System.Windows.Forms.Cursors.Hand
        Me.j83.Font = New System.Drawing.Font("Impact", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.j83.ForeColor = System.Drawing.Color.Gainsboro
        Me.j83.Location = New System.Drawing.Point(254, 613)
        Me.j83.Name = "j83"
        Me.j83.Size = New System.Drawing.Size(30, 23)
        Me.j83.TabIndex = 238
        Me.j83.Text = "08"
        Me.j83.Visible = False
        '
        'Timer12
        '
        Me.Timer12.Interval = 40
        '
        'Timer13
        '
        Me.Timer13.Interval = 40
        '
        'Timer14
        '
        Me.Timer14.Interval = 40
        '
        'Timer15
        '
        Me.Timer15.Interval = 40
        '
        'Timer16
        '
        Me.Timer16.Interval = 40
        '
        'Timer17
        '
        Me.Timer17.Interval = 40
        '
        'Timer18
        '
        Me.Timer18.Interval = 40
        '
        'pageback
        '
        Me.pageback.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pageback.Enabled = False
        Me.pageback.Font = New System.Drawing.Font("幼圆", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.pageback.Location = New System.Drawing.Point(443, 665)
        Me.pageback.Name = "pageback"
        Me.pageback.Size = New System.Drawing.Size(95, 34)
        Me.pageback.TabIndex = 244
        Me.pageback.Text = "<< 上页"
        Me.pageback.UseVisualStyleBackColor = False
        Me.pageback.Visible = False
        '
        'pagego
        '
        Me.pagego.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.pagego.Enabled = False
        Me.pagego.Font = New System.Drawing.Font("幼圆", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.pagego.Location = New System.Drawing.Point(613, 665)
        Me.pagego.Name = "pagego"
        Me.pagego.Size = New System.Drawing.Size(95, 34)
        Me.pagego.TabIndex = 245
        Me.pagego.Text = "下页 >>"
        Me.pagego.UseVisualStyleBackColor = False
        Me.pagego.Visible = False
        '
        'listpage
        '
        Me.listpage.BackColor = System.Drawing.Color.Black
        Me.listpage.Cursor = System.Windows.Forms.Cursors.Default
        Me.listpage.Font = New System.Drawing.Font("Impact", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listpage.ForeColor = System.Drawing.Color.Gainsboro
        Me.listpage.Location = New System.Drawing.Point(513, 665)
        Me.listpage.Name = "listpage"
        Me.listpage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.listpage.Size = New System.Drawing.Size(126, 33)
        Me.listpage.TabIndex = 246
        Me.listpage.Text = "1"
        Me.listpage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.listpage.Visible = False
        '
        'Timerlist
        '
        Me.Timerlist.Interval = 800
        '
        'Timergoroom
        '
        Me.Timergoroom.Interval = 300
        '
        'Timer7
        '
        Me.Timer7.Interval = 15000
        '
        'Timer8
        '
        Me.Timer8.Interval = 11000
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button7.Location = New System.Drawing.Point(854, 414)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(154, 33)
        Me.Button7.TabIndex = 250
        Me.Button7.Text = "保存英文名"
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button7.Visible = False
        '
        's101
        '
        Me.s101.AutoSize = True
        Me.s101.BackColor = System.Drawing.Color.Black
        Me.s101.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s101.ForeColor = System.Drawing.Color.Gainsboro
        Me.s101.Location = New System.Drawing.Point(208, 232)
        Me.s101.Name = "s101"
        Me.s101.Size = New System.Drawing.Size(115, 20)
        Me.s101.TabIndex = 252
        Me.s101.Text = "Kaihuavaara"
        Me.s101.UseVisualStyleBackColor = False
        Me.s101.Visible = False
        '
        's102
        '
        Me.s102.AutoSize = True
        Me.s102.BackColor = System.Drawing.Color.Black
        Me.s102.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s102.ForeColor = System.Drawing.Color.Gainsboro
        Me.s102.Location = New System.Drawing.Point(329, 230)
        Me.s102.Name = "s102"
        Me.s102.Size = New System.Drawing.Size(107, 20)
        Me.s102.TabIndex = 253
        Me.s102.Text = "Mustaselka"
        Me.s102.UseVisualStyleBackColor = False
        Me.s102.Visible = False
        '
        's103
        '
        Me.s103.AutoSize = True
        Me.s103.BackColor = System.Drawing.Color.Black
        Me.s103.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s103.ForeColor = System.Drawing.Color.Gainsboro
        Me.s103.Location = New System.Drawing.Point(442, 232)
        Me.s103.Name = "s103"
        Me.s103.Size = New System.Drawing.Size(91, 20)
        Me.s103.TabIndex = 254
        Me.s103.Text = "Sikakama"
        Me.s103.UseVisualStyleBackColor = False
        Me.s103.Visible = False
        '
        's104
        '
        Me.s104.AutoSize = True
        Me.s104.BackColor = System.Drawing.Color.Black
        Me.s104.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s104.ForeColor = System.Drawing.Color.Gainsboro
        Me.s104.Location = New System.Drawing.Point(539, 232)
        Me.s104.Name = "s104"
        Me.s104.Size = New System.Drawing.Size(107, 20)
        Me.s104.TabIndex = 255
        Me.s104.Text = "Autiovaara"
        Me.s104.UseVisualStyleBackColor = False
        Me.s104.Visible = False
        '
        's105
        '
        Me.s105.AutoSize = True
        Me.s105.BackColor = System.Drawing.Color.Black
        Me.s105.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s105.ForeColor = System.Drawing.Color.Gainsboro
        Me.s105.Location = New System.Drawing.Point(652, 232)
        Me.s105.Name = "s105"
        Me.s105.Size = New System.Drawing.Size(139, 20)
        Me.s105.TabIndex = 256
        Me.s105.Text = "kaihuavaara II"
        Me.s105.UseVisualStyleBackColor = False
        Me.s105.Visible = False
        '
        's106
        '
        Me.s106.AutoSize = True
        Me.s106.BackColor = System.Drawing.Color.Black
        Me.s106.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s106.ForeColor = System.Drawing.Color.Gainsboro
        Me.s106.Location = New System.Drawing.Point(811, 214)
        Me.s106.Name = "s106"
        Me.s106.Size = New System.Drawing.Size(131, 20)
        Me.s106.TabIndex = 257
        Me.s106.Text = "Mustaselka II"
        Me.s106.UseVisualStyleBackColor = False
        Me.s106.Visible = False
        '
        's206
        '
        Me.s206.AutoSize = True
        Me.s206.BackColor = System.Drawing.Color.Black
        Me.s206.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s206.ForeColor = System.Drawing.Color.Gainsboro
        Me.s206.Location = New System.Drawing.Point(208, 300)
        Me.s206.Name = "s206"
        Me.s206.Size = New System.Drawing.Size(139, 20)
        Me.s206.TabIndex = 264
        Me.s206.Text = "Chirdonhead II"
        Me.s206.UseVisualStyleBackColor = False
        Me.s206.Visible = False
        '
        's205
        '
        Me.s205.AutoSize = True
        Me.s205.BackColor = System.Drawing.Color.Black
        Me.s205.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s205.ForeColor = System.Drawing.Color.Gainsboro
        Me.s205.Location = New System.Drawing.Point(724, 278)
        Me.s205.Name = "s205"
        Me.s205.Size = New System.Drawing.Size(163, 20)
        Me.s205.TabIndex = 263
        Me.s205.Text = "Harwood Forest II"
        Me.s205.UseVisualStyleBackColor = False
        Me.s205.Visible = False
        '
        's204
        '
        Me.s204.AutoSize = True
        Me.s204.BackColor = System.Drawing.Color.Black
        Me.s204.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s204.ForeColor = System.Drawing.Color.Gainsboro
        Me.s204.Location = New System.Drawing.Point(563, 277)
        Me.s204.Name = "s204"
        Me.s204.Size = New System.Drawing.Size(155, 20)
        Me.s204.TabIndex = 262
        Me.s204.Text = "Shepherds Shield"
        Me.s204.UseVisualStyleBackColor = False
        Me.s204.Visible = False
        '
        's203
        '
        Me.s203.AutoSize = True
        Me.s203.BackColor = System.Drawing.Color.Black
        Me.s203.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s203.ForeColor = System.Drawing.Color.Gainsboro
        Me.s203.Location = New System.Drawing.Point(442, 281)
        Me.s203.Name = "s203"
        Me.s203.Size = New System.Drawing.Size(115, 20)
        Me.s203.TabIndex = 261
        Me.s203.Text = "Chirdonhead"
        Me.s203.UseVisualStyleBackColor = False
        Me.s203.Visible = False
        '
        's202
        '
        Me.s202.AutoSize = True
        Me.s202.BackColor = System.Drawing.Color.Black
        Me.s202.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s202.ForeColor = System.Drawing.Color.Gainsboro
        Me.s202.Location = New System.Drawing.Point(345, 281)
        Me.s202.Name = "s202"
        Me.s202.Size = New System.Drawing.Size(91, 20)
        Me.s202.TabIndex = 260
        Me.s202.Text = "Falstone"
        Me.s202.UseVisualStyleBackColor = False
        Me.s202.Visible = False
        '
        's201
        '
        Me.s201.AutoSize = True
        Me.s201.BackColor = System.Drawing.Color.Black
        Me.s201.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s201.ForeColor = System.Drawing.Color.Gainsboro
        Me.s201.Location = New System.Drawing.Point(208, 291)
        Me.s201.Name = "s201"
        Me.s201.Size = New System.Drawing.Size(139, 20)
        Me.s201.TabIndex = 259
        Me.s201.Text = "Harwood Forest"
        Me.s201.UseVisualStyleBackColor = False
        Me.s201.Visible = False
        '
        's207
        '
        Me.s207.AutoSize = True
        Me.s207.BackColor = System.Drawing.Color.Black
        Me.s207.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s207.ForeColor = System.Drawing.Color.Gainsboro
        Me.s207.Location = New System.Drawing.Point(345, 300)
        Me.s207.Name = "s207"
        Me.s207.Size = New System.Drawing.Size(123, 20)
        Me.s207.TabIndex = 265
        Me.s207.Text = "Rally School"
        Me.s207.UseVisualStyleBackColor = False
        Me.s207.Visible = False
        '
        's306
        '
        Me.s306.AutoSize = True
        Me.s306.BackColor = System.Drawing.Color.Black
        Me.s306.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s306.ForeColor = System.Drawing.Color.Gainsboro
        Me.s306.Location = New System.Drawing.Point(755, 353)
        Me.s306.Name = "s306"
        Me.s306.Size = New System.Drawing.Size(123, 20)
        Me.s306.TabIndex = 272
        Me.s306.Text = "East-West II"
        Me.s306.UseVisualStyleBackColor = False
        Me.s306.Visible = False
        '
        's305
        '
        Me.s305.AutoSize = True
        Me.s305.BackColor = System.Drawing.Color.Black
        Me.s305.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s305.ForeColor = System.Drawing.Color.Gainsboro
        Me.s305.Location = New System.Drawing.Point(634, 351)
        Me.s305.Name = "s305"
        Me.s305.Size = New System.Drawing.Size(107, 20)
        Me.s305.TabIndex = 271
        Me.s305.Text = "NewBobs II"
        Me.s305.UseVisualStyleBackColor = False
        Me.s305.Visible = False
        '
        's304
        '
        Me.s304.AutoSize = True
        Me.s304.BackColor = System.Drawing.Color.Black
        Me.s304.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s304.ForeColor = System.Drawing.Color.Gainsboro
        Me.s304.Location = New System.Drawing.Point(523, 352)
        Me.s304.Name = "s304"
        Me.s304.Size = New System.Drawing.Size(99, 20)
        Me.s304.TabIndex = 270
        Me.s304.Text = "East-West"
        Me.s304.UseVisualStyleBackColor = False
        Me.s304.Visible = False
        '
        's303
        '
        Me.s303.AutoSize = True
        Me.s303.BackColor = System.Drawing.Color.Black
        Me.s303.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s303.ForeColor = System.Drawing.Color.Gainsboro
        Me.s303.Location = New System.Drawing.Point(418, 352)
        Me.s303.Name = "s303"
        Me.s303.Size = New System.Drawing.Size(99, 20)
        Me.s303.TabIndex = 269
        Me.s303.Text = "Mineshaft"
        Me.s303.UseVisualStyleBackColor = False
        Me.s303.Visible = False
        '
        's302
        '
        Me.s302.AutoSize = True
        Me.s302.BackColor = System.Drawing.Color.Black
        Me.s302.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s302.ForeColor = System.Drawing.Color.Gainsboro
        Me.s302.Location = New System.Drawing.Point(305, 352)
        Me.s302.Name = "s302"
        Me.s302.Size = New System.Drawing.Size(107, 20)
        Me.s302.TabIndex = 268
        Me.s302.Text = "Greenhills"
        Me.s302.UseVisualStyleBackColor = False
        Me.s302.Visible = False
        '
        's301
        '
        Me.s301.AutoSize = True
        Me.s301.BackColor = System.Drawing.Color.Black
        Me.s301.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s301.ForeColor = System.Drawing.Color.Gainsboro
        Me.s301.Location = New System.Drawing.Point(215, 367)
        Me.s301.Name = "s301"
        Me.s301.Size = New System.Drawing.Size(91, 20)
        Me.s301.TabIndex = 267
        Me.s301.Text = "New Bobs"
        Me.s301.UseVisualStyleBackColor = False
        Me.s301.Visible = False
        '
        's406
        '
        Me.s406.AutoSize = True
        Me.s406.BackColor = System.Drawing.Color.Black
        Me.s406.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s406.ForeColor = System.Drawing.Color.Gainsboro
        Me.s406.Location = New System.Drawing.Point(706, 434)
        Me.s406.Name = "s406"
        Me.s406.Size = New System.Drawing.Size(155, 20)
        Me.s406.TabIndex = 279
        Me.s406.Text = "Cote D'Arbroz II"
        Me.s406.UseVisualStyleBackColor = False
        Me.s406.Visible = False
        '
        's405
        '
        Me.s405.AutoSize = True
        Me.s405.BackColor = System.Drawing.Color.Black
        Me.s405.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s405.ForeColor = System.Drawing.Color.Gainsboro
        Me.s405.Location = New System.Drawing.Point(660, 408)
        Me.s405.Name = "s405"
        Me.s405.Size = New System.Drawing.Size(131, 20)
        Me.s405.TabIndex = 278
        Me.s405.Text = "Joux Verte II"
        Me.s405.UseVisualStyleBackColor = False
        Me.s405.Visible = False
        '
        's404
        '
        Me.s404.AutoSize = True
        Me.s404.BackColor = System.Drawing.Color.Black
        Me.s404.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s404.ForeColor = System.Drawing.Color.Gainsboro
        Me.s404.Location = New System.Drawing.Point(547, 407)
        Me.s404.Name = "s404"
        Me.s404.Size = New System.Drawing.Size(107, 20)
        Me.s404.TabIndex = 277
        Me.s404.Text = "Joux Plane"
        Me.s404.UseVisualStyleBackColor = False
        Me.s404.Visible = False
        '
        's403
        '
        Me.s403.AutoSize = True
        Me.s403.BackColor = System.Drawing.Color.Black
        Me.s403.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s403.ForeColor = System.Drawing.Color.Gainsboro
        Me.s403.Location = New System.Drawing.Point(458, 407)
        Me.s403.Name = "s403"
        Me.s403.Size = New System.Drawing.Size(83, 20)
        Me.s403.TabIndex = 276
        Me.s403.Text = "Bisanne"
        Me.s403.UseVisualStyleBackColor = False
        Me.s403.Visible = False
        '
        's402
        '
        Me.s402.AutoSize = True
        Me.s402.BackColor = System.Drawing.Color.Black
        Me.s402.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s402.ForeColor = System.Drawing.Color.Gainsboro
        Me.s402.Location = New System.Drawing.Point(345, 407)
        Me.s402.Name = "s402"
        Me.s402.Size = New System.Drawing.Size(107, 20)
        Me.s402.TabIndex = 275
        Me.s402.Text = "Joux Verte"
        Me.s402.UseVisualStyleBackColor = False
        Me.s402.Visible = False
        '
        's401
        '
        Me.s401.AutoSize = True
        Me.s401.BackColor = System.Drawing.Color.Black
        Me.s401.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s401.ForeColor = System.Drawing.Color.Gainsboro
        Me.s401.Location = New System.Drawing.Point(236, 414)
        Me.s401.Name = "s401"
        Me.s401.Size = New System.Drawing.Size(131, 20)
        Me.s401.TabIndex = 274
        Me.s401.Text = "Cote D'Arbroz"
        Me.s401.UseVisualStyleBackColor = False
        Me.s401.Visible = False
        '
        's506
        '
        Me.s506.AutoSize = True
        Me.s506.BackColor = System.Drawing.Color.Black
        Me.s506.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s506.ForeColor = System.Drawing.Color.Gainsboro
        Me.s506.Location = New System.Drawing.Point(747, 457)
        Me.s506.Name = "s506"
        Me.s506.Size = New System.Drawing.Size(99, 20)
        Me.s506.TabIndex = 286
        Me.s506.Text = "Tanner II"
        Me.s506.UseVisualStyleBackColor = False
        Me.s506.Visible = False
        '
        's505
        '
        Me.s505.AutoSize = True
        Me.s505.BackColor = System.Drawing.Color.Black
        Me.s505.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s505.ForeColor = System.Drawing.Color.Gainsboro
        Me.s505.Location = New System.Drawing.Point(634, 457)
        Me.s505.Name = "s505"
        Me.s505.Size = New System.Drawing.Size(99, 20)
        Me.s505.TabIndex = 285
        Me.s505.Text = "Noiker II"
        Me.s505.UseVisualStyleBackColor = False
        Me.s505.Visible = False
        '
        's504
        '
        Me.s504.AutoSize = True
        Me.s504.BackColor = System.Drawing.Color.Black
        Me.s504.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s504.ForeColor = System.Drawing.Color.Gainsboro
        Me.s504.Location = New System.Drawing.Point(547, 456)
        Me.s504.Name = "s504"
        Me.s504.Size = New System.Drawing.Size(75, 20)
        Me.s504.TabIndex = 284
        Me.s504.Text = "Tanner"
        Me.s504.UseVisualStyleBackColor = False
        Me.s504.Visible = False
        '
        's503
        '
        Me.s503.AutoSize = True
        Me.s503.BackColor = System.Drawing.Color.Black
        Me.s503.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s503.ForeColor = System.Drawing.Color.Gainsboro
        Me.s503.Location = New System.Drawing.Point(395, 456)
        Me.s503.Name = "s503"
        Me.s503.Size = New System.Drawing.Size(123, 20)
        Me.s503.TabIndex = 283
        Me.s503.Text = "Pirka Menoko"
        Me.s503.UseVisualStyleBackColor = False
        Me.s503.Visible = False
        '
        's502
        '
        Me.s502.AutoSize = True
        Me.s502.BackColor = System.Drawing.Color.Black
        Me.s502.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s502.ForeColor = System.Drawing.Color.Gainsboro
        Me.s502.Location = New System.Drawing.Point(282, 456)
        Me.s502.Name = "s502"
        Me.s502.Size = New System.Drawing.Size(107, 20)
        Me.s502.TabIndex = 282
        Me.s502.Text = "Sipirkakim"
        Me.s502.UseVisualStyleBackColor = False
        Me.s502.Visible = False
        '
        's501
        '
        Me.s501.AutoSize = True
        Me.s501.BackColor = System.Drawing.Color.Black
        Me.s501.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s501.ForeColor = System.Drawing.Color.Gainsboro
        Me.s501.Location = New System.Drawing.Point(202, 474)
        Me.s501.Name = "s501"
        Me.s501.Size = New System.Drawing.Size(75, 20)
        Me.s501.TabIndex = 281
        Me.s501.Text = "Noiker"
        Me.s501.UseVisualStyleBackColor = False
        Me.s501.Visible = False
        '
        's606
        '
        Me.s606.AutoSize = True
        Me.s606.BackColor = System.Drawing.Color.Black
        Me.s606.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s606.ForeColor = System.Drawing.Color.Gainsboro
        Me.s606.Location = New System.Drawing.Point(208, 529)
        Me.s606.Name = "s606"
        Me.s606.Size = New System.Drawing.Size(155, 20)
        Me.s606.TabIndex = 293
        Me.s606.Text = "Diamond Creek II"
        Me.s606.UseVisualStyleBackColor = False
        Me.s606.Visible = False
        '
        's605
        '
        Me.s605.AutoSize = True
        Me.s605.BackColor = System.Drawing.Color.Black
        Me.s605.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s605.ForeColor = System.Drawing.Color.Gainsboro
        Me.s605.Location = New System.Drawing.Point(732, 508)
        Me.s605.Name = "s605"
        Me.s605.Size = New System.Drawing.Size(163, 20)
        Me.s605.TabIndex = 292
        Me.s605.Text = "Prospect Ridge II"
        Me.s605.UseVisualStyleBackColor = False
        Me.s605.Visible = False
        '
        's604
        '
        Me.s604.AutoSize = True
        Me.s604.BackColor = System.Drawing.Color.Black
        Me.s604.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s604.ForeColor = System.Drawing.Color.Gainsboro
        Me.s604.Location = New System.Drawing.Point(579, 509)
        Me.s604.Name = "s604"
        Me.s604.Size = New System.Drawing.Size(147, 20)
        Me.s604.TabIndex = 291
        Me.s604.Text = "Hualapai Nation"
        Me.s604.UseVisualStyleBackColor = False
        Me.s604.Visible = False
        '
        's603
        '
        Me.s603.AutoSize = True
        Me.s603.BackColor = System.Drawing.Color.Black
        Me.s603.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s603.ForeColor = System.Drawing.Color.Gainsboro
        Me.s603.Location = New System.Drawing.Point(442, 508)
        Me.s603.Name = "s603"
        Me.s603.Size = New System.Drawing.Size(131, 20)
        Me.s603.TabIndex = 290
        Me.s603.Text = "Diamond Creek"
        Me.s603.UseVisualStyleBackColor = False
        Me.s603.Visible = False
        '
        's602
        '
        Me.s602.AutoSize = True
        Me.s602.BackColor = System.Drawing.Color.Black
        Me.s602.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s602.ForeColor = System.Drawing.Color.Gainsboro
        Me.s602.Location = New System.Drawing.Point(321, 512)
        Me.s602.Name = "s602"
        Me.s602.Size = New System.Drawing.Size(139, 20)
        Me.s602.TabIndex = 289
        Me.s602.Text = "Prospect Ridge"
        Me.s602.UseVisualStyleBackColor = False
        Me.s602.Visible = False
        '
        's601
        '
        Me.s601.AutoSize = True
        Me.s601.BackColor = System.Drawing.Color.Black
        Me.s601.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s601.ForeColor = System.Drawing.Color.Gainsboro
        Me.s601.Location = New System.Drawing.Point(215, 526)
        Me.s601.Name = "s601"
        Me.s601.Size = New System.Drawing.Size(131, 20)
        Me.s601.TabIndex = 288
        Me.s601.Text = "Fraizer Wells"
        Me.s601.UseVisualStyleBackColor = False
        Me.s601.Visible = False
        '
        's706
        '
        Me.s706.AutoSize = True
        Me.s706.BackColor = System.Drawing.Color.Black
        Me.s706.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s706.ForeColor = System.Drawing.Color.Gainsboro
        Me.s706.Location = New System.Drawing.Point(208, 601)
        Me.s706.Name = "s706"
        Me.s706.Size = New System.Drawing.Size(123, 20)
        Me.s706.TabIndex = 300
        Me.s706.Text = "Rally Yard V"
        Me.s706.UseVisualStyleBackColor = False
        Me.s706.Visible = False
        '
        's705
        '
        Me.s705.AutoSize = True
        Me.s705.BackColor = System.Drawing.Color.Black
        Me.s705.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s705.ForeColor = System.Drawing.Color.Gainsboro
        Me.s705.Location = New System.Drawing.Point(706, 582)
        Me.s705.Name = "s705"
        Me.s705.Size = New System.Drawing.Size(131, 20)
        Me.s705.TabIndex = 299
        Me.s705.Text = "Rally Yard IV"
        Me.s705.UseVisualStyleBackColor = False
        Me.s705.Visible = False
        '
        's704
        '
        Me.s704.AutoSize = True
        Me.s704.BackColor = System.Drawing.Color.Black
        Me.s704.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s704.ForeColor = System.Drawing.Color.Gainsboro
        Me.s704.Location = New System.Drawing.Point(555, 581)
        Me.s704.Name = "s704"
        Me.s704.Size = New System.Drawing.Size(139, 20)
        Me.s704.TabIndex = 298
        Me.s704.Text = "Rally Yard III"
        Me.s704.UseVisualStyleBackColor = False
        Me.s704.Visible = False
        '
        's703
        '
        Me.s703.AutoSize = True
        Me.s703.BackColor = System.Drawing.Color.Black
        Me.s703.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s703.ForeColor = System.Drawing.Color.Gainsboro
        Me.s703.Location = New System.Drawing.Point(418, 580)
        Me.s703.Name = "s703"
        Me.s703.Size = New System.Drawing.Size(131, 20)
        Me.s703.TabIndex = 297
        Me.s703.Text = "Rally Yard II"
        Me.s703.UseVisualStyleBackColor = False
        Me.s703.Visible = False
        '
        's702
        '
        Me.s702.AutoSize = True
        Me.s702.BackColor = System.Drawing.Color.Black
        Me.s702.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s702.ForeColor = System.Drawing.Color.Gainsboro
        Me.s702.Location = New System.Drawing.Point(305, 581)
        Me.s702.Name = "s702"
        Me.s702.Size = New System.Drawing.Size(107, 20)
        Me.s702.TabIndex = 296
        Me.s702.Text = "Rally Yard"
        Me.s702.UseVisualStyleBackColor = False
        Me.s702.Visible = False
        '
        's701
        '
        Me.s701.AutoSize = True
        Me.s701.BackColor = System.Drawing.Color.Black
        Me.s701.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s701.ForeColor = System.Drawing.Color.Gainsboro
        Me.s701.Location = New System.Drawing.Point(198, 589)
        Me.s701.Name = "s701"
        Me.s701.Size = New System.Drawing.Size(91, 20)
        Me.s701.TabIndex = 295
        Me.s701.Text = "Rally HQ"
        Me.s701.UseVisualStyleBackColor = False
        Me.s701.Visible = False
        '
        's707
        '
        Me.s707.AutoSize = True
        Me.s707.BackColor = System.Drawing.Color.Black
        Me.s707.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s707.ForeColor = System.Drawing.Color.Gainsboro
        Me.s707.Location = New System.Drawing.Point(337, 601)
        Me.s707.Name = "s707"
        Me.s707.Size = New System.Drawing.Size(131, 20)
        Me.s707.TabIndex = 301
        Me.s707.Text = "Rally Yard VI"
        Me.s707.UseVisualStyleBackColor = False
        Me.s707.Visible = False
        '
        's708
        '
        Me.s708.AutoSize = True
        Me.s708.BackColor = System.Drawing.Color.Black
        Me.s708.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s708.ForeColor = System.Drawing.Color.Gainsboro
        Me.s708.Location = New System.Drawing.Point(474, 601)
        Me.s708.Name = "s708"
        Me.s708.Size = New System.Drawing.Size(139, 20)
        Me.s708.TabIndex = 302
        Me.s708.Text = "Rally Yard VII"
        Me.s708.UseVisualStyleBackColor = False
        Me.s708.Visible = False
        '
        's709
        '
        Me.s709.AutoSize = True
        Me.s709.BackColor = System.Drawing.Color.Black
        Me.s709.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s709.ForeColor = System.Drawing.Color.Gainsboro
        Me.s709.Location = New System.Drawing.Point(619, 601)
        Me.s709.Name = "s709"
        Me.s709.Size = New System.Drawing.Size(147, 20)
        Me.s709.TabIndex = 303
        Me.s709.Text = "Rally Yard VIII"
        Me.s709.UseVisualStyleBackColor = False
        Me.s709.Visible = False
        '
        's710
        '
        Me.s710.AutoSize = True
        Me.s710.BackColor = System.Drawing.Color.Black
        Me.s710.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s710.ForeColor = System.Drawing.Color.Gainsboro
        Me.s710.Location = New System.Drawing.Point(772, 601)
        Me.s710.Name = "s710"
        Me.s710.Size = New System.Drawing.Size(131, 20)
        Me.s710.TabIndex = 304
        Me.s710.Text = "Rally Yard IX"
        Me.s710.UseVisualStyleBackColor = False
        Me.s710.Visible = False
        '
        's711
        '
        Me.s711.AutoSize = True
        Me.s711.BackColor = System.Drawing.Color.Black
        Me.s711.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s711.ForeColor = System.Drawing.Color.Gainsboro
        Me.s711.Location = New System.Drawing.Point(208, 621)
        Me.s711.Name = "s711"
        Me.s711.Size = New System.Drawing.Size(123, 20)
        Me.s711.TabIndex = 305
        Me.s711.Text = "Rally School"
        Me.s711.UseVisualStyleBackColor = False
        Me.s711.Visible = False
        '
        's712
        '
        Me.s712.AutoSize = True
        Me.s712.BackColor = System.Drawing.Color.Black
        Me.s712.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s712.ForeColor = System.Drawing.Color.Gainsboro
        Me.s712.Location = New System.Drawing.Point(337, 621)
        Me.s712.Name = "s712"
        Me.s712.Size = New System.Drawing.Size(147, 20)
        Me.s712.TabIndex = 306
        Me.s712.Text = "Rally School II"
        Me.s712.UseVisualStyleBackColor = False
        Me.s712.Visible = False
        '
        's713
        '
        Me.s713.AutoSize = True
        Me.s713.BackColor = System.Drawing.Color.Black
        Me.s713.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s713.ForeColor = System.Drawing.Color.Gainsboro
        Me.s713.Location = New System.Drawing.Point(490, 621)
        Me.s713.Name = "s713"
        Me.s713.Size = New System.Drawing.Size(155, 20)
        Me.s713.TabIndex = 307
        Me.s713.Text = "Rally School III"
        Me.s713.UseVisualStyleBackColor = False
        Me.s713.Visible = False
        '
        's714
        '
        Me.s714.AutoSize = True
        Me.s714.BackColor = System.Drawing.Color.Black
        Me.s714.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s714.ForeColor = System.Drawing.Color.Gainsboro
        Me.s714.Location = New System.Drawing.Point(651, 620)
        Me.s714.Name = "s714"
        Me.s714.Size = New System.Drawing.Size(147, 20)
        Me.s714.TabIndex = 308
        Me.s714.Text = "Rally School IV"
        Me.s714.UseVisualStyleBackColor = False
        Me.s714.Visible = False
        '
        's715
        '
        Me.s715.AutoSize = True
        Me.s715.BackColor = System.Drawing.Color.Black
        Me.s715.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s715.ForeColor = System.Drawing.Color.Gainsboro
        Me.s715.Location = New System.Drawing.Point(811, 617)
        Me.s715.Name = "s715"
        Me.s715.Size = New System.Drawing.Size(139, 20)
        Me.s715.TabIndex = 309
        Me.s715.Text = "Rally School V"
        Me.s715.UseVisualStyleBackColor = False
        Me.s715.Visible = False
        '
        's716
        '
        Me.s716.AutoSize = True
        Me.s716.BackColor = System.Drawing.Color.Black
        Me.s716.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s716.ForeColor = System.Drawing.Color.Gainsboro
        Me.s716.Location = New System.Drawing.Point(215, 657)
        Me.s716.Name = "s716"
        Me.s716.Size = New System.Drawing.Size(147, 20)
        Me.s716.TabIndex = 310
        Me.s716.Text = "Rally School VI"
        Me.s716.UseVisualStyleBackColor = False
        Me.s716.Visible = False
        '
        's717
        '
        Me.s717.AutoSize = True
        Me.s717.BackColor = System.Drawing.Color.Black
        Me.s717.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s717.ForeColor = System.Drawing.Color.Gainsboro
        Me.s717.Location = New System.Drawing.Point(361, 643)
        Me.s717.Name = "s717"
        Me.s717.Size = New System.Drawing.Size(155, 20)
        Me.s717.TabIndex = 311
        Me.s717.Text = "Rally School VII"
        Me.s717.UseVisualStyleBackColor = False
        Me.s717.Visible = False
        '
        's718
        '
        Me.s718.AutoSize = True
        Me.s718.BackColor = System.Drawing.Color.Black
        Me.s718.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s718.ForeColor = System.Drawing.Color.Gainsboro
        Me.s718.Location = New System.Drawing.Point(531, 606)
        Me.s718.Name = "s718"
        Me.s718.Size = New System.Drawing.Size(163, 20)
        Me.s718.TabIndex = 312
        Me.s718.Text = "Rally School VIII"
        Me.s718.UseVisualStyleBackColor = False
        Me.s718.Visible = False
        '
        's719
        '
        Me.s719.AutoSize = True
        Me.s719.BackColor = System.Drawing.Color.Black
        Me.s719.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.s719.ForeColor = System.Drawing.Color.Gainsboro
        Me.s719.Location = New System.Drawing.Point(691, 643)
        Me.s719.Name = "s719"
        Me.s719.Size = New System.Drawing.Size(147, 20)
        Me.s719.TabIndex = 313
        Me.s719.Text = "Rally School IX"
        Me.s719.UseVisualStyleBackColor = False
        Me.s719.Visible = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button8.Location = New System.Drawing.Point(842, 661)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(153, 33)
        Me.Button8.TabIndex = 314
        Me.Button8.Text = "保存所选赛道"
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button8.Visible = False
        '
        'WebBrowser3
        '
        Me.WebBrowser3.Location = New System.Drawing.Point(-10, 10)
        Me.WebBrowser3.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser3.Name = "WebBrowser3"
        Me.WebBrowser3.ScrollBarsEnabled = False
        Me.WebBrowser3.Size = New System.Drawing.Size(189, 68)
        Me.WebBrowser3.TabIndex = 316
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Black
        Me.GroupBox1.Controls.Add(Me.w2)
        Me.GroupBox1.Controls.Add(Me.w1)
        Me.GroupBox1.Controls.Add(Me.w0)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Gainsboro
        Me.GroupBox1.Location = New System.Drawing.Point(319, 667)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(214, 32)
        Me.GroupBox1.TabIndex = 321
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Black
        Me.GroupBox2.Controls.Add(Me.d3)
        Me.GroupBox2.Controls.Add(Me.d2)
        Me.GroupBox2.Controls.Add(Me.d1)
        Me.GroupBox2.Controls.Add(Me.d0)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Gainsboro
        Me.GroupBox2.Location = New System.Drawing.Point(555, 668)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(251, 31)
        Me.GroupBox2.TabIndex = 322
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'mm0759
        '
        Me.mm0759.Interval = 3000
        '
        'mm0759all
        '
        Me.mm0759all.Interval = 30000
        '
        'uprace
        '
        Me.uprace.Interval = 300000
        '
        'zalvirio
        '
        Me.zalvirio.Interval = 3000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1016, 695)
        Me.Controls.Add(Me.j85)
        Me.Controls.Add(Me.j75)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.j65)
        Me.Controls.Add(Me.j55)
        Me.Controls.Add(Me.j45)
        Me.Controls.Add(Me.j35)
        Me.Controls.Add(Me.j25)
        Me.Controls.Add(Me.j15)
        Me.Controls.Add(Me.j84)
        Me.Controls.Add(Me.j74)
        Me.Controls.Add(Me.j64)
        Me.Controls.Add(Me.j54)
        Me.Controls.Add(Me.j44)
        Me.Controls.Add(Me.j34)
        Me.Controls.Add(Me.j24)
        Me.Controls.Add(Me.j14)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.WebBrowser3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.j13)
        Me.Controls.Add(Me.sall)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.s719)
        Me.Controls.Add(Me.s718)
        Me.Controls.Add(Me.s717)
        Me.Controls.Add(Me.s716)
        Me.Controls.Add(Me.s715)
        Me.Controls.Add(Me.s714)
        Me.Controls.Add(Me.s713)
        Me.Controls.Add(Me.s712)
        Me.Controls.Add(Me.s711)
        Me.Controls.Add(Me.s710)
        Me.Controls.Add(Me.s709)
        Me.Controls.Add(Me.s708)
        Me.Controls.Add(Me.s707)
        Me.Controls.Add(Me.s706)
        Me.Controls.Add(Me.s705)
        Me.Controls.Add(Me.s704)
        Me.Controls.Add(Me.s703)
        Me.Controls.Add(Me.s702)
        Me.Controls.Add(Me.s701)
        Me.Controls.Add(Me.s700)
        Me.Controls.Add(Me.s606)
        Me.Controls.Add(Me.s605)
        Me.Controls.Add(Me.s604)
        Me.Controls.Add(Me.s603)
        Me.Controls.Add(Me.s602)
        Me.Controls.Add(Me.s601)
        Me.Controls.Add(Me.s600)
        Me.Controls.Add(Me.s506)
        Me.Controls.Add(Me.s505)
        Me.Controls.Add(Me.s504)
        Me.Controls.Add(Me.s503)
        Me.Controls.Add(Me.s502)
        Me.Controls.Add(Me.s501)
        Me.Controls.Add(Me.s500)
        Me.Controls.Add(Me.s406)
        Me.Controls.Add(Me.s405)
        Me.Controls.Add(Me.s404)
        Me.Controls.Add(Me.s403)
        Me.Controls.Add(Me.s402)
        Me.Controls.Add(Me.s401)
        Me.Controls.Add(Me.s400)
        Me.Controls.Add(Me.s306)
        Me.Controls.Add(Me.s305)
        Me.Controls.Add(Me.s304)
        Me.Controls.Add(Me.s303)
        Me.Controls.Add(Me.s302)
        Me.Controls.Add(Me.s301)
        Me.Controls.Add(Me.s300)
        Me.Controls.Add(Me.s207)
        Me.Controls.Add(Me.s206)
        Me.Controls.Add(Me.s205)
        Me.Controls.Add(Me.s204)
        Me.Controls.Add(Me.s203)
        Me.Controls.Add(Me.s202)
        Me.Controls.Add(Me.s201)
        Me.Controls.Add(Me.s200)
        Me.Controls.Add(Me.s106)
        Me.Controls.Add(Me.s105)
        Me.Controls.Add(Me.s104)
        Me.Controls.Add(Me.s103)
        Me.Controls.Add(Me.s102)
        Me.Controls.Add(Me.s101)
        Me.Controls.Add(Me.s100)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.pagego)
        Me.Controls.Add(Me.pageback)
        Me.Controls.Add(Me.listpage)
        Me.Controls.Add(Me.j82)
        Me.Controls.Add(Me.j87)
        Me.Controls.Add(Me.j81)
        Me.Controls.Add(Me.j86)
        Me.Controls.Add(Me.j83)
        Me.Controls.Add(Me.j72)
        Me.Controls.Add(Me.j77)
        Me.Controls.Add(Me.j71)
        Me.Controls.Add(Me.j76)
        Me.Controls.Add(Me.j73)
        Me.Controls.Add(Me.j62)
        Me.Controls.Add(Me.j67)
        Me.Controls.Add(Me.j61)
        Me.Controls.Add(Me.j66)
        Me.Controls.Add(Me.j63)
        Me.Controls.Add(Me.j52)
        Me.Controls.Add(Me.j57)
        Me.Controls.Add(Me.j51)
        Me.Controls.Add(Me.j56)
        Me.Controls.Add(Me.j53)
        Me.Controls.Add(Me.j42)
        Me.Controls.Add(Me.j47)
        Me.Controls.Add(Me.j41)
        Me.Controls.Add(Me.j46)
        Me.Controls.Add(Me.j43)
        Me.Controls.Add(Me.j32)
        Me.Controls.Add(Me.j37)
        Me.Controls.Add(Me.j31)
        Me.Controls.Add(Me.j36)
        Me.Controls.Add(Me.j33)
        Me.Controls.Add(Me.j22)
        Me.Controls.Add(Me.j27)
        Me.Controls.Add(Me.j21)
        Me.Controls.Add(Me.j26)
        Me.Controls.Add(Me.j23)
        Me.Controls.Add(Me.j12)
        Me.Controls.Add(Me.j17)
        Me.Controls.Add(Me.j11)
        Me.Controls.Add(Me.j16)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.WebBrowser2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.b81)
        Me.Controls.Add(Me.b82)
        Me.Controls.Add(Me.b71)
        Me.Controls.Add(Me.b72)
        Me.Controls.Add(Me.b61)
        Me.Controls.Add(Me.b62)
        Me.Controls.Add(Me.b51)
        Me.Controls.Add(Me.b52)
        Me.Controls.Add(Me.b41)
        Me.Controls.Add(Me.b42)
        Me.Controls.Add(Me.b31)
        Me.Controls.Add(Me.b32)
        Me.Controls.Add(Me.b21)
        Me.Controls.Add(Me.b22)
        Me.Controls.Add(Me.b11)
        Me.Controls.Add(Me.b12)
        Me.Controls.Add(Me._Label1_14)
        Me.Controls.Add(Me._Label1_13)
        Me.Controls.Add(Me._Label1_12)
        Me.Controls.Add(Me._Label1_11)
        Me.Controls.Add(Me._Label1_10)
        Me.Controls.Add(Me._Label1_9)
        Me.Controls.Add(Me._Label1_8)
        Me.Controls.Add(Me._Label1_7)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me.Image3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.image4)
        Me.Controls.Add(Me.Image1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 729)
        Me.MinimumSize = New System.Drawing.Size(1024, 729)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.b81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.b12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Command2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.image4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.j81, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
