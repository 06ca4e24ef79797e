Partial Public Class TalriTro
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' These fields are declared WithEvents, so any method with a Handles clause naming one is
    ''' attached when the field is assigned and detached from the old object when it is reassigned.
    ''' Setting a field to Nothing silently stops its handlers from running.
    ''' </summary>
    Friend WithEvents _LD_D As System.Windows.Forms.Label
    Friend WithEvents _LD_Gen As System.Windows.Forms.Label
    Friend WithEvents _LD_M As System.Windows.Forms.Label
    Friend WithEvents _LD_Sep1 As System.Windows.Forms.Label
    Friend WithEvents _LD_Sep2 As System.Windows.Forms.Label
    Friend WithEvents _LD_Y As System.Windows.Forms.Label
    Friend WithEvents _LD_Yobi As System.Windows.Forms.Label
    Friend WithEvents _LT_AM As System.Windows.Forms.Label
    Friend WithEvents _LT_H As System.Windows.Forms.Label
    Friend WithEvents _LT_M As System.Windows.Forms.Label
    Friend WithEvents _LT_Plus As System.Windows.Forms.Label
    Friend WithEvents _LT_S As System.Windows.Forms.Label
    Friend WithEvents _LT_Sep1 As System.Windows.Forms.Label
    Friend WithEvents _LT_Sep2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Friend lets any code in the assembly reassign these menu items. Doing so moves
    ''' Handles-clause handlers to the new item, but the old item stays in whatever collection holds
    ''' it.
    ''' </summary>
    Friend WithEvents _MI_Add_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Add_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Add_1D_CV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Add_1D_TD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Add_1M_CV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Add_1M_TD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Add_1W_CV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Add_1W_TD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_AM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_00P As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_06 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_08 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_09 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_10P As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_14 As System.Windows.Forms.ToolStripMenuItem
End Class
