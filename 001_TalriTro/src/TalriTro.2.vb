Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing.Design
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.Design
Imports System.Resources


Partial Public Class TalriTro
    Inherits System.Windows.Forms.UserControl

#Region "Components"
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields. Assigning a new item to a field moves
    ''' its handlers from the old item to the new one, so replace items through the field. Friend
    ''' exposes them to the whole assembly.
    ''' </summary>
    Friend WithEvents _MI_T_06 As ToolStripMenuItem
    Friend WithEvents _MI_T_07 As ToolStripMenuItem
    Friend WithEvents _MI_T_08 As ToolStripMenuItem
    Friend WithEvents _MI_T_09 As ToolStripMenuItem
    Friend WithEvents _MI_T_10 As ToolStripMenuItem
    ''' <summary>
    ''' Four P fields sit after 10, 20, 30 and 40. With the numbers 6 to 49 (44 fields), that makes
    ''' 48 items in all. So a field name does not always map to one plain number.
    ''' </summary>
    Friend WithEvents _MI_T_10P As ToolStripMenuItem
    Friend WithEvents _MI_T_11 As ToolStripMenuItem
    Friend WithEvents _MI_T_12 As ToolStripMenuItem
    Friend WithEvents _MI_T_13 As ToolStripMenuItem
    Friend WithEvents _MI_T_14 As ToolStripMenuItem
    Friend WithEvents _MI_T_15 As ToolStripMenuItem
    Friend WithEvents _MI_T_16 As ToolStripMenuItem
    Friend WithEvents _MI_T_17 As ToolStripMenuItem
    Friend WithEvents _MI_T_18 As ToolStripMenuItem
    Friend WithEvents _MI_T_19 As ToolStripMenuItem
    Friend WithEvents _MI_T_20 As ToolStripMenuItem
    Friend WithEvents _MI_T_20P As ToolStripMenuItem
    Friend WithEvents _MI_T_21 As ToolStripMenuItem
    Friend WithEvents _MI_T_22 As ToolStripMenuItem
    Friend WithEvents _MI_T_23 As ToolStripMenuItem
    Friend WithEvents _MI_T_24 As ToolStripMenuItem
    Friend WithEvents _MI_T_25 As ToolStripMenuItem
    Friend WithEvents _MI_T_26 As ToolStripMenuItem
    Friend WithEvents _MI_T_27 As ToolStripMenuItem
    Friend WithEvents _MI_T_28 As ToolStripMenuItem
    Friend WithEvents _MI_T_29 As ToolStripMenuItem
    Friend WithEvents _MI_T_30 As ToolStripMenuItem
    Friend WithEvents _MI_T_30P As ToolStripMenuItem
    Friend WithEvents _MI_T_31 As ToolStripMenuItem
    Friend WithEvents _MI_T_32 As ToolStripMenuItem
    Friend WithEvents _MI_T_33 As ToolStripMenuItem
    Friend WithEvents _MI_T_34 As ToolStripMenuItem
    Friend WithEvents _MI_T_35 As ToolStripMenuItem
    Friend WithEvents _MI_T_36 As ToolStripMenuItem
    Friend WithEvents _MI_T_37 As ToolStripMenuItem
    Friend WithEvents _MI_T_38 As ToolStripMenuItem
    Friend WithEvents _MI_T_39 As ToolStripMenuItem
    Friend WithEvents _MI_T_40 As ToolStripMenuItem
    Friend WithEvents _MI_T_40P As ToolStripMenuItem
    Friend WithEvents _MI_T_41 As ToolStripMenuItem
    Friend WithEvents _MI_T_42 As ToolStripMenuItem
    Friend WithEvents _MI_T_43 As ToolStripMenuItem
    Friend WithEvents _MI_T_44 As ToolStripMenuItem
    Friend WithEvents _MI_T_45 As ToolStripMenuItem
    Friend WithEvents _MI_T_46 As ToolStripMenuItem
    Friend WithEvents _MI_T_47 As ToolStripMenuItem
    Friend WithEvents _MI_T_48 As ToolStripMenuItem
    Friend WithEvents _MI_T_49 As ToolStripMenuItem
#End Region

End Class
