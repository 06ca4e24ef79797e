Partial Class TalriTro
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents _MI_T_50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_50P As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_51 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_53 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_54 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_55 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_56 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_57 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_58 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_59 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Zero As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _Sep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _Sep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _Sep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _Sep4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _Sep5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _TT As System.Windows.Forms.ToolTip
End Class
