Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents RunmeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RBRnetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RBRnet3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RBRnet2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RichardBurnsRallyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RBRnet22ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents j11 As System.Windows.Forms.PictureBox
    Friend WithEvents j13 As System.Windows.Forms.Label
    Friend WithEvents j16 As System.Windows.Forms.Label
    Friend WithEvents j14 As System.Windows.Forms.PictureBox
    Friend WithEvents j17 As System.Windows.Forms.Label
    Friend WithEvents j15 As System.Windows.Forms.PictureBox
    Friend WithEvents j12 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer11 As System.Windows.Forms.Timer
    Friend WithEvents j85 As System.Windows.Forms.PictureBox
    Friend WithEvents j82 As System.Windows.Forms.PictureBox
    Friend WithEvents j87 As System.Windows.Forms.Label
    Friend WithEvents j84 As System.Windows.Forms.PictureBox
    Friend WithEvents j81 As System.Windows.Forms.PictureBox
    Friend WithEvents j86 As System.Windows.Forms.Label
    Friend WithEvents j83 As System.Windows.Forms.Label
    Friend WithEvents j75 As System.Windows.Forms.PictureBox
    Friend WithEvents j72 As System.Windows.Forms.PictureBox
    Friend WithEvents j77 As System.Windows.Forms.Label
    Friend WithEvents j74 As System.Windows.Forms.PictureBox
    Friend WithEvents j71 As System.Windows.Forms.PictureBox
    Friend WithEvents j76 As System.Windows.Forms.Label
    Friend WithEvents j73 As System.Windows.Forms.Label
    Friend WithEvents j65 As System.Windows.Forms.PictureBox
    Friend WithEvents j62 As System.Windows.Forms.PictureBox
    Friend WithEvents j67 As System.Windows.Forms.Label
    Friend WithEvents j64 As System.Windows.Forms.PictureBox
    Friend WithEvents j61 As System.Windows.Forms.PictureBox
    Friend WithEvents j66 As System.Windows.Forms.Label
    Friend WithEvents j63 As System.Windows.Forms.Label
    Friend WithEvents j55 As System.Windows.Forms.PictureBox
    Friend WithEvents j52 As System.Windows.Forms.PictureBox
    Friend WithEvents j57 As System.Windows.Forms.Label
    Friend WithEvents j54 As System.Windows.Forms.PictureBox
    Friend WithEvents j51 As System.Windows.Forms.PictureBox
End Class
