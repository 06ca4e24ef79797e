Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing.Design
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Windows.Forms.Design
Imports System.Resources

Partial Public Class TalriTro
    Inherits System.Windows.Forms.UserControl

#Region " Windows フォーム デザイナで生成されたコード "

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me._CMS_AM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._CMS_Cal = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._CMS_Day = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._CMS_Gen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._CMS_Plus = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._CMS_Time = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._FLP = New System.Windows.Forms.FlowLayoutPanel()
        Me._LD_D = New System.Windows.Forms.Label()
        Me._LD_Gen = New System.Windows.Forms.Label()
        Me._LD_M = New System.Windows.Forms.Label()
        Me._LD_Sep1 = New System.Windows.Forms.Label()
        Me._LD_Sep2 = New System.Windows.Forms.Label()
        Me._LD_Y = New System.Windows.Forms.Label()
        Me._LD_Yobi = New System.Windows.Forms.Label()
        Me._LT_AM = New System.Windows.Forms.Label()
        Me._LT_H = New System.Windows.Forms.Label()
        Me._LT_M = New System.Windows.Forms.Label()
        Me._LT_Plus = New System.Windows.Forms.Label()
        Me._LT_S = New System.Windows.Forms.Label()
        Me._LT_Sep1 = New System.Windows.Forms.Label()
        Me._LT_Sep2 = New System.Windows.Forms.Label()
        Me._MI_Add_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Add_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Add_1D_CV = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Add_1D_TD = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Add_1M_CV = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Add_1M_TD = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Add_1W_CV = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Add_1W_TD = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_AM = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_00P = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_01 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_02 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_03 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_04 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_05 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_06 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_07 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_08 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_09 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_10P = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_11 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_12 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_13 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_14 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_15 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_16 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_17 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_18 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_19 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_20 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_20P = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_21 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_22 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_23 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_24 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_25 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_26 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_27 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_28 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_29 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_30 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_30P = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_D_31 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_G = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_H = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_M = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Next = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Now = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Null = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_PM = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Prev = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_R = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_S = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_SelDt = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Sub_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Sub_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Sub_1D_CV = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Sub_1D_TD = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Sub_1M_CV = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Sub_1M_TD = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Sub_1W_CV = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Sub_1W_TD = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Today = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_00 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_00P = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_01 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_02 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_03 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_04 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_05 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_06 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_07 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_08 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_09 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_10P = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_11 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_12 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_13 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_14 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_15 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_16 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_17 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_18 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_19 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_20 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_20P = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_21 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_22 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_23 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_24 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_25 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_26 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_27 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_28 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_29 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_30 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_30P = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_31 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_32 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_33 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_34 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_35 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_36 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_37 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_38 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_39 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_40 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_40P = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_41 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_42 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_43 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_44 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_45 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_46 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_47 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_48 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_49 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_50 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_50P = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_51 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_52 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_53 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_54 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_55 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_56 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_57 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_58 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_T_59 = New System.Windows.Forms.ToolStripMenuItem()
        Me._MI_Zero = New System.Windows.Forms.ToolStripMenuItem()
        Me._Sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me._Sep2 = New System.Windows.Forms.ToolStripSeparator()
        Me._Sep3 = New System.Windows.Forms.ToolStripSeparator()
        Me._Sep4 = New System.Windows.Forms.ToolStripSeparator()
        Me._Sep5 = New System.Windows.Forms.ToolStripSeparator()
        Me._TT = New System.Windows.Forms.ToolTip(Me.components)
        Me._CMS_AM.SuspendLayout()
        Me._CMS_Day.SuspendLayout()
        Me._CMS_Gen.SuspendLayout()
        Me._CMS_Plus.SuspendLayout()
        Me._CMS_Time.SuspendLayout()
        Me._FLP.SuspendLayout()
        Me.SuspendLayout()
        '
        '_CMS_AM
        '
        Me._CMS_AM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_AM, Me._MI_PM})
        Me._CMS_AM.Name = "_CMS_AM"
        Me._CMS_AM.Size = New System.Drawing.Size(88, 48)
        '
        '_MI_AM
        '
        Me._MI_AM.Name = "_MI_AM"
        Me._MI_AM.Size = New System.Drawing.Size(87, 22)
        Me._MI_AM.Text = "AM"
        '
        '_MI_PM
        '
        Me._MI_PM.Name = "_MI_PM"
        Me._MI_PM.Size = New System.Drawing.Size(87, 22)
        Me._MI_PM.Text = "PM"
        '
        '_CMS_Cal
        '
        Me._CMS_Cal.Name = "_CMS_Cal"
        Me._CMS_Cal.Size = New System.Drawing.Size(61, 4)
        '
        '_CMS_Day
        '
        Me._CMS_Day.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_Null, Me._Sep1, Me._MI_Sub_1M_CV, Me._MI_Sub_1M_TD, Me._MI_Sub_1W_CV, Me._MI_Sub_1W_TD, Me._MI_Sub_1D_CV, Me._MI_Sub_1D_TD, Me._Sep2, Me._MI_Today, Me._Sep3, Me._MI_Add_1D_TD, Me._MI_Add_1D_CV, Me._MI_Add_1W_TD, Me._MI_Add_1W_CV, Me._MI_Add_1M_TD, Me._MI_Add_1M_CV, Me._Sep5, Me._MI_D_00P, Me._MI_D_10P, Me._MI_D_20P, Me._MI_D_30P})
        Me._CMS_Day.Name = "_CMS_Day"
        Me._CMS_Day.Size = New System.Drawing.Size(143, 424)
        '
        '_MI_Null
        '
        Me._MI_Null.Name = "_MI_Null"
        Me._MI_Null.Size = New System.Drawing.Size(142, 22)
        Me._MI_Null.Text = "値無し"
        '
        '_Sep1
        '
        Me._Sep1.Name = "_Sep1"
        Me._Sep1.Size = New System.Drawing.Size(139, 6)
        '
        '_MI_Sub_1M_CV
        '
        Me._MI_Sub_1M_CV.Name = "_MI_Sub_1M_CV"
        Me._MI_Sub_1M_CV.Size = New System.Drawing.Size(142, 22)
        Me._MI_Sub_1M_CV.Text = "現在値-1ヶ月"
        '
        '_MI_Sub_1M_TD
        '
        Me._MI_Sub_1M_TD.Name = "_MI_Sub_1M_TD"
        Me._MI_Sub_1M_TD.Size = New System.Drawing.Size(142, 22)
        Me._MI_Sub_1M_TD.Text = "今日-1ヶ月"
        '
        '_MI_Sub_1W_CV
        '
        Me._MI_Sub_1W_CV.Name = "_MI_Sub_1W_CV"
        Me._MI_Sub_1W_CV.Size = New System.Drawing.Size(142, 22)
        Me._MI_Sub_1W_CV.Text = "現在値-1週間"
        '
        '_MI_Sub_1W_TD
        '
        Me._MI_Sub_1W_TD.Name = "_MI_Sub_1W_TD"
        Me._MI_Sub_1W_TD.Size = New System.Drawing.Size(142, 22)
        Me._MI_Sub_1W_TD.Text = "今日-1週間"
        '
        '_MI_Sub_1D_CV
        '
        Me._MI_Sub_1D_CV.Name = "_MI_Sub_1D_CV"
        Me._MI_Sub_1D_CV.Size = New System.Drawing.Size(142, 22)
        Me._MI_Sub_1D_CV.Text = "現在値-1日"
        '
        '_MI_Sub_1D_TD
        '
        Me._MI_Sub_1D_TD.Name = "_MI_Sub_1D_TD"
        Me._MI_Sub_1D_TD.Size = New System.Drawing.Size(142, 22)
        Me._MI_Sub_1D_TD.Text = "昨日"
        '
        '_Sep2
        '
        Me._Sep2.Name = "_Sep2"
        Me._Sep2.Size = New System.Drawing.Size(139, 6)
        '
        '_MI_Today
        '
        Me._MI_Today.Name = "_MI_Today"
        Me._MI_Today.Size = New System.Drawing.Size(142, 22)
        Me._MI_Today.Text = "今日"
        '
        '_Sep3
        '
        Me._Sep3.Name = "_Sep3"
        Me._Sep3.Size = New System.Drawing.Size(139, 6)
        '
        '_MI_Add_1D_TD
        '
        Me._MI_Add_1D_TD.Name = "_MI_Add_1D_TD"
        Me._MI_Add_1D_TD.Size = New System.Drawing.Size(142, 22)
        Me._MI_Add_1D_TD.Text = "明日"
        '
        '_MI_Add_1D_CV
        '
        Me._MI_Add_1D_CV.Name = "_MI_Add_1D_CV"
        Me._MI_Add_1D_CV.Size = New System.Drawing.Size(142, 22)
        Me._MI_Add_1D_CV.Text = "現在値+1日"
        '
        '_MI_Add_1W_TD
        '
        Me._MI_Add_1W_TD.Name = "_MI_Add_1W_TD"
        Me._MI_Add_1W_TD.Size = New System.Drawing.Size(142, 22)
        Me._MI_Add_1W_TD.Text = "今日+1週間"
        '
        '_MI_Add_1W_CV
        '
        Me._MI_Add_1W_CV.Name = "_MI_Add_1W_CV"
        Me._MI_Add_1W_CV.Size = New System.Drawing.Size(142, 22)
        Me._MI_Add_1W_CV.Text = "現在値+1週間"
        '
        '_MI_Add_1M_TD
        '
        Me._MI_Add_1M_TD.Name = "_MI_Add_1M_TD"
        Me._MI_Add_1M_TD.Size = New System.Drawing.Size(142, 22)
        Me._MI_Add_1M_TD.Text = "今日+1ヶ月"
        '
        '_MI_Add_1M_CV
        '
        Me._MI_Add_1M_CV.Name = "_MI_Add_1M_CV"
        Me._MI_Add_1M_CV.Size = New System.Drawing.Size(142, 22)
        Me._MI_Add_1M_CV.Text = "現在値+1ヶ月"
        '
        '_Sep5
        '
        Me._Sep5.Name = "_Sep5"
        Me._Sep5.Size = New System.Drawing.Size(139, 6)
        '
        '_MI_D_00P
        '
        Me._MI_D_00P.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_D_01, Me._MI_D_02, Me._MI_D_03, Me._MI_D_04, Me._MI_D_05, Me._MI_D_06, Me._MI_D_07, Me._MI_D_08, Me._MI_D_09})
        Me._MI_D_00P.Name = "_MI_D_00P"
        Me._MI_D_00P.Size = New System.Drawing.Size(142, 22)
        Me._MI_D_00P.Text = "0"
        '
        '_MI_D_01
        '
        Me._MI_D_01.Name = "_MI_D_01"
        Me._MI_D_01.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_01.Text = "1"
        '
        '_MI_D_02
        '
        Me._MI_D_02.Name = "_MI_D_02"
        Me._MI_D_02.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_02.Text = "2"
        '
        '_MI_D_03
        '
        Me._MI_D_03.Name = "_MI_D_03"
        Me._MI_D_03.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_03.Text = "3"
        '
        '_MI_D_04
        '
        Me._MI_D_04.Name = "_MI_D_04"
        Me._MI_D_04.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_04.Text = "4"
        '
        '_MI_D_05
        '
        Me._MI_D_05.Name = "_MI_D_05"
        Me._MI_D_05.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_05.Text = "5"
        '
        '_MI_D_06
        '
        Me._MI_D_06.Name = "_MI_D_06"
        Me._MI_D_06.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_06.Text = "6"
        '
        '_MI_D_07
        '
        Me._MI_D_07.Name = "_MI_D_07"
        Me._MI_D_07.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_07.Text = "7"
        '
        '_MI_D_08
        '
        Me._MI_D_08.Name = "_MI_D_08"
        Me._MI_D_08.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_08.Text = "8"
        '
        '_MI_D_09
        '
        Me._MI_D_09.Name = "_MI_D_09"
        Me._MI_D_09.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_09.Text = "9"
        '
        '_MI_D_10P
        '
        Me._MI_D_10P.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_D_10, Me._MI_D_11, Me._MI_D_12, Me._MI_D_13, Me._MI_D_14, Me._MI_D_15, Me._MI_D_16, Me._MI_D_17, Me._MI_D_18, Me._MI_D_19})
        Me._MI_D_10P.Name = "_MI_D_10P"
        Me._MI_D_10P.Size = New System.Drawing.Size(142, 22)
        Me._MI_D_10P.Text = "1"
        '
        '_MI_D_10
        '
        Me._MI_D_10.Name = "_MI_D_10"
        Me._MI_D_10.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_10.Text = "0"
        '
        '_MI_D_11
        '
        Me._MI_D_11.Name = "_MI_D_11"
        Me._MI_D_11.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_11.Text = "1"
        '
        '_MI_D_12
        '
        Me._MI_D_12.Name = "_MI_D_12"
        Me._MI_D_12.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_12.Text = "2"
        '
        '_MI_D_13
        '
        Me._MI_D_13.Name = "_MI_D_13"
        Me._MI_D_13.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_13.Text = "3"
        '
        '_MI_D_14
        '
        Me._MI_D_14.Name = "_MI_D_14"
        Me._MI_D_14.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_14.Text = "4"
        '
        '_MI_D_15
        '
        Me._MI_D_15.Name = "_MI_D_15"
        Me._MI_D_15.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_15.Text = "5"
        '
        '_MI_D_16
        '
        Me._MI_D_16.Name = "_MI_D_16"
        Me._MI_D_16.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_16.Text = "6"
        '
        '_MI_D_17
        '
        Me._MI_D_17.Name = "_MI_D_17"
        Me._MI_D_17.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_17.Text = "7"
        '
        '_MI_D_18
        '
        Me._MI_D_18.Name = "_MI_D_18"
        Me._MI_D_18.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_18.Text = "8"
        '
        '_MI_D_19
        '
        Me._MI_D_19.Name = "_MI_D_19"
        Me._MI_D_19.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_19.Text = "9"
        '
        '_MI_D_20P
        '
        Me._MI_D_20P.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_D_20, Me._MI_D_21, Me._MI_D_22, Me._MI_D_23, Me._MI_D_24, Me._MI_D_25, Me._MI_D_26, Me._MI_D_27, Me._MI_D_28, Me._MI_D_29})
        Me._MI_D_20P.Name = "_MI_D_20P"
        Me._MI_D_20P.Size = New System.Drawing.Size(142, 22)
        Me._MI_D_20P.Text = "2"
        '
        '_MI_D_20
        '
        Me._MI_D_20.Name = "_MI_D_20"
        Me._MI_D_20.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_20.Text = "0"
        '
        '_MI_D_21
        '
        Me._MI_D_21.Name = "_MI_D_21"
        Me._MI_D_21.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_21.Text = "1"
        '
        '_MI_D_22
        '
        Me._MI_D_22.Name = "_MI_D_22"
        Me._MI_D_22.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_22.Text = "2"
        '
        '_MI_D_23
        '
        Me._MI_D_23.Name = "_MI_D_23"
        Me._MI_D_23.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_23.Text = "3"
        '
        '_MI_D_24
        '
        Me._MI_D_24.Name = "_MI_D_24"
        Me._MI_D_24.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_24.Text = "4"
        '
        '_MI_D_25
        '
        Me._MI_D_25.Name = "_MI_D_25"
        Me._MI_D_25.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_25.Text = "5"
        '
        '_MI_D_26
        '
        Me._MI_D_26.Name = "_MI_D_26"
        Me._MI_D_26.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_26.Text = "6"
        '
        '_MI_D_27
        '
        Me._MI_D_27.Name = "_MI_D_27"
        Me._MI_D_27.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_27.Text = "7"
        '
        '_MI_D_28
        '
        Me._MI_D_28.Name = "_MI_D_28"
        Me._MI_D_28.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_28.Text = "8"
        '
        '_MI_D_29
        '
        Me._MI_D_29.Name = "_MI_D_29"
        Me._MI_D_29.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_29.Text = "9"
        '
        '_MI_D_30P
        '
        Me._MI_D_30P.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_D_30, Me._MI_D_31})
        Me._MI_D_30P.Name = "_MI_D_30P"
        Me._MI_D_30P.Size = New System.Drawing.Size(142, 22)
        Me._MI_D_30P.Text = "3"
        '
        '_MI_D_30
        '
        Me._MI_D_30.Name = "_MI_D_30"
        Me._MI_D_30.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_30.Text = "0"
        '
        '_MI_D_31
        '
        Me._MI_D_31.Name = "_MI_D_31"
        Me._MI_D_31.Size = New System.Drawing.Size(76, 22)
        Me._MI_D_31.Text = "1"
        '
        '_CMS_Gen
        '
        Me._CMS_Gen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_M, Me._MI_T, Me._MI_S, Me._MI_H, Me._MI_R, Me._MI_G})
        Me._CMS_Gen.Name = "_CMS_Gen"
        Me._CMS_Gen.Size = New System.Drawing.Size(153, 158)
        '
        '_MI_M
        '
        Me._MI_M.Name = "_MI_M"
        Me._MI_M.Size = New System.Drawing.Size(152, 22)
        Me._MI_M.Text = "M 明治"
        '
        '_MI_T
        '
        Me._MI_T.Name = "_MI_T"
        Me._MI_T.Size = New System.Drawing.Size(152, 22)
        Me._MI_T.Text = "T 大正"
        '
        '_MI_S
        '
        Me._MI_S.Name = "_MI_S"
        Me._MI_S.Size = New System.Drawing.Size(152, 22)
        Me._MI_S.Text = "S 昭和"
        '
        '_MI_H
        '
        Me._MI_H.Name = "_MI_H"
        Me._MI_H.Size = New System.Drawing.Size(152, 22)
        Me._MI_H.Text = "H 平成"
        '
        '_MI_R
        '
        Me._MI_R.Name = "_MI_R"
        Me._MI_R.Size = New System.Drawing.Size(152, 22)
        Me._MI_R.Text = "R 令和"
        '
        '_MI_G
        '
        Me._MI_G.Name = "_MI_G"
        Me._MI_G.Size = New System.Drawing.Size(152, 22)
        Me._MI_G.Text = "G 西暦"
        '
        '_CMS_Plus
        '
        Me._CMS_Plus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_Next, Me._MI_SelDt, Me._MI_Prev})
        Me._CMS_Plus.Name = "_CMS_Plus"
        Me._CMS_Plus.Size = New System.Drawing.Size(105, 70)
        '
        '_MI_Next
        '
        Me._MI_Next.Name = "_MI_Next"
        Me._MI_Next.Size = New System.Drawing.Size(104, 22)
        Me._MI_Next.Text = "次の日"
        '
        '_MI_SelDt
        '
        Me._MI_SelDt.Name = "_MI_SelDt"
        Me._MI_SelDt.Size = New System.Drawing.Size(104, 22)
        Me._MI_SelDt.Text = "当日"
        '
        '_MI_Prev
        '
        Me._MI_Prev.Name = "_MI_Prev"
        Me._MI_Prev.Size = New System.Drawing.Size(104, 22)
        Me._MI_Prev.Text = "前の日"
        '
        '_CMS_Time
        '
        Me._CMS_Time.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_Sub_10, Me._MI_Sub_1, Me._MI_Now, Me._MI_Zero, Me._MI_Add_1, Me._MI_Add_10, Me._Sep4, Me._MI_T_00P, Me._MI_T_10P, Me._MI_T_20P, Me._MI_T_30P, Me._MI_T_40P, Me._MI_T_50P})
        Me._CMS_Time.Name = "_CMS_Time"
        Me._CMS_Time.Size = New System.Drawing.Size(119, 274)
        '
        '_MI_Sub_10
        '
        Me._MI_Sub_10.Name = "_MI_Sub_10"
        Me._MI_Sub_10.Size = New System.Drawing.Size(118, 22)
        Me._MI_Sub_10.Text = "-10"
        '
        '_MI_Sub_1
        '
        Me._MI_Sub_1.Name = "_MI_Sub_1"
        Me._MI_Sub_1.Size = New System.Drawing.Size(118, 22)
        Me._MI_Sub_1.Text = "-1"
        '
        '_MI_Now
        '
        Me._MI_Now.Name = "_MI_Now"
        Me._MI_Now.Size = New System.Drawing.Size(118, 22)
        Me._MI_Now.Text = "現在時刻"
        '
        '_MI_Zero
        '
        Me._MI_Zero.Name = "_MI_Zero"
        Me._MI_Zero.Size = New System.Drawing.Size(118, 22)
        Me._MI_Zero.Text = "ゼロ"
        '
        '_MI_Add_1
        '
        Me._MI_Add_1.Name = "_MI_Add_1"
        Me._MI_Add_1.Size = New System.Drawing.Size(118, 22)
        Me._MI_Add_1.Text = "+1"
        '
        '_MI_Add_10
        '
        Me._MI_Add_10.Name = "_MI_Add_10"
        Me._MI_Add_10.Size = New System.Drawing.Size(118, 22)
        Me._MI_Add_10.Text = "+10"
        '
        '_Sep4
        '
        Me._Sep4.Name = "_Sep4"
        Me._Sep4.Size = New System.Drawing.Size(115, 6)
        '
        '_MI_T_00P
        '
        Me._MI_T_00P.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_T_00, Me._MI_T_01, Me._MI_T_02, Me._MI_T_03, Me._MI_T_04, Me._MI_T_05, Me._MI_T_06, Me._MI_T_07, Me._MI_T_08, Me._MI_T_09})
        Me._MI_T_00P.Name = "_MI_T_00P"
        Me._MI_T_00P.Size = New System.Drawing.Size(118, 22)
        Me._MI_T_00P.Text = "0"
        '
        '_MI_T_00
        '
        Me._MI_T_00.Name = "_MI_T_00"
        Me._MI_T_00.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_00.Text = "0"
        '
        '_MI_T_01
        '
        Me._MI_T_01.Name = "_MI_T_01"
        Me._MI_T_01.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_01.Text = "1"
        '
        '_MI_T_02
        '
        Me._MI_T_02.Name = "_MI_T_02"
        Me._MI_T_02.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_02.Text = "2"
        '
        '_MI_T_03
        '
        Me._MI_T_03.Name = "_MI_T_03"
        Me._MI_T_03.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_03.Text = "3"
        '
        '_MI_T_04
        '
        Me._MI_T_04.Name = "_MI_T_04"
        Me._MI_T_04.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_04.Text = "4"
        '
        '_MI_T_05
        '
        Me._MI_T_05.Name = "_MI_T_05"
        Me._MI_T_05.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_05.Text = "5"
        '
        '_MI_T_06
        '
        Me._MI_T_06.Name = "_MI_T_06"
        Me._MI_T_06.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_06.Text = "6"
        '
        '_MI_T_07
        '
        Me._MI_T_07.Name = "_MI_T_07"
        Me._MI_T_07.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_07.Text = "7"
        '
        '_MI_T_08
        '
        Me._MI_T_08.Name = "_MI_T_08"
        Me._MI_T_08.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_08.Text = "8"
        '
        '_MI_T_09
        '
        Me._MI_T_09.Name = "_MI_T_09"
        Me._MI_T_09.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_09.Text = "9"
        '
        '_MI_T_10P
        '
        Me._MI_T_10P.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_T_10, Me._MI_T_11, Me._MI_T_12, Me._MI_T_13, Me._MI_T_14, Me._MI_T_15, Me._MI_T_16, Me._MI_T_17, Me._MI_T_18, Me._MI_T_19})
        Me._MI_T_10P.Name = "_MI_T_10P"
        Me._MI_T_10P.Size = New System.Drawing.Size(118, 22)
        Me._MI_T_10P.Text = "1"
        '
        '_MI_T_10
        '
        Me._MI_T_10.Name = "_MI_T_10"
        Me._MI_T_10.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_10.Text = "0"
        '
        '_MI_T_11
        '
        Me._MI_T_11.Name = "_MI_T_11"
        Me._MI_T_11.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_11.Text = "1"
        '
        '_MI_T_12
        '
        Me._MI_T_12.Name = "_MI_T_12"
        Me._MI_T_12.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_12.Text = "2"
        '
        '_MI_T_13
        '
        Me._MI_T_13.Name = "_MI_T_13"
        Me._MI_T_13.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_13.Text = "3"
        '
        '_MI_T_14
        '
        Me._MI_T_14.Name = "_MI_T_14"
        Me._MI_T_14.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_14.Text = "4"
        '
        '_MI_T_15
        '
        Me._MI_T_15.Name = "_MI_T_15"
        Me._MI_T_15.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_15.Text = "5"
        '
        '_MI_T_16
        '
        Me._MI_T_16.Name = "_MI_T_16"
        Me._MI_T_16.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_16.Text = "6"
        '
        '_MI_T_17
        '
        Me._MI_T_17.Name = "_MI_T_17"
        Me._MI_T_17.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_17.Text = "7"
        '
        '_MI_T_18
        '
        Me._MI_T_18.Name = "_MI_T_18"
        Me._MI_T_18.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_18.Text = "8"
        '
        '_MI_T_19
        '
        Me._MI_T_19.Name = "_MI_T_19"
        Me._MI_T_19.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_19.Text = "9"
        '
        '_MI_T_20P
        '
        Me._MI_T_20P.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_T_20, Me._MI_T_21, Me._MI_T_22, Me._MI_T_23, Me._MI_T_24, Me._MI_T_25, Me._MI_T_26, Me._MI_T_27, Me._MI_T_28, Me._MI_T_29})
        Me._MI_T_20P.Name = "_MI_T_20P"
        Me._MI_T_20P.Size = New System.Drawing.Size(118, 22)
        Me._MI_T_20P.Text = "2"
        '
        '_MI_T_20
        '
        Me._MI_T_20.Name = "_MI_T_20"
        Me._MI_T_20.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_20.Text = "0"
        '
        '_MI_T_21
        '
        Me._MI_T_21.Name = "_MI_T_21"
        Me._MI_T_21.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_21.Text = "1"
        '
        '_MI_T_22
        '
        Me._MI_T_22.Name = "_MI_T_22"
        Me._MI_T_22.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_22.Text = "2"
        '
        '_MI_T_23
        '
        Me._MI_T_23.Name = "_MI_T_23"
        Me._MI_T_23.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_23.Text = "3"
        '
        '_MI_T_24
        '
        Me._MI_T_24.Name = "_MI_T_24"
        Me._MI_T_24.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_24.Text = "4"
        '
        '_MI_T_25
        '
        Me._MI_T_25.Name = "_MI_T_25"
        Me._MI_T_25.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_25.Text = "5"
        '
        '_MI_T_26
        '
        Me._MI_T_26.Name = "_MI_T_26"
        Me._MI_T_26.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_26.Text = "6"
        '
        '_MI_T_27
        '
        Me._MI_T_27.Name = "_MI_T_27"
        Me._MI_T_27.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_27.Text = "7"
        '
        '_MI_T_28
        '
        Me._MI_T_28.Name = "_MI_T_28"
        Me._MI_T_28.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_28.Text = "8"
        '
        '_MI_T_29
        '
        Me._MI_T_29.Name = "_MI_T_29"
        Me._MI_T_29.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_29.Text = "9"
        '
        '_MI_T_30P
        '
        Me._MI_T_30P.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_T_30, Me._MI_T_31, Me._MI_T_32, Me._MI_T_33, Me._MI_T_34, Me._MI_T_35, Me._MI_T_36, Me._MI_T_37, Me._MI_T_38, Me._MI_T_39})
        Me._MI_T_30P.Name = "_MI_T_30P"
        Me._MI_T_30P.Size = New System.Drawing.Size(118, 22)
        Me._MI_T_30P.Text = "3"
        '
        '_MI_T_30
        '
        Me._MI_T_30.Name = "_MI_T_30"
        Me._MI_T_30.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_30.Text = "0"
        '
        '_MI_T_31
        '
        Me._MI_T_31.Name = "_MI_T_31"
        Me._MI_T_31.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_31.Text = "1"
        '
        '_MI_T_32
        '
        Me._MI_T_32.Name = "_MI_T_32"
        Me._MI_T_32.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_32.Text = "2"
        '
        '_MI_T_33
        '
        Me._MI_T_33.Name = "_MI_T_33"
        Me._MI_T_33.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_33.Text = "3"
        '
        '_MI_T_34
        '
        Me._MI_T_34.Name = "_MI_T_34"
        Me._MI_T_34.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_34.Text = "4"
        '
        '_MI_T_35
        '
        Me._MI_T_35.Name = "_MI_T_35"
        Me._MI_T_35.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_35.Text = "5"
        '
        '_MI_T_36
        '
        Me._MI_T_36.Name = "_MI_T_36"
        Me._MI_T_36.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_36.Text = "6"
        '
        '_MI_T_37
        '
        Me._MI_T_37.Name = "_MI_T_37"
        Me._MI_T_37.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_37.Text = "7"
        '
        '_MI_T_38
        '
        Me._MI_T_38.Name = "_MI_T_38"
        Me._MI_T_38.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_38.Text = "8"
        '
        '_MI_T_39
        '
        Me._MI_T_39.Name = "_MI_T_39"
        Me._MI_T_39.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_39.Text = "9"
        '
        '_MI_T_40P
        '
        Me._MI_T_40P.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_T_40, Me._MI_T_41, Me._MI_T_42, Me._MI_T_43, Me._MI_T_44, Me._MI_T_45, Me._MI_T_46, Me._MI_T_47, Me._MI_T_48, Me._MI_T_49})
        Me._MI_T_40P.Name = "_MI_T_40P"
        Me._MI_T_40P.Size = New System.Drawing.Size(118, 22)
        Me._MI_T_40P.Text = "4"
        '
        '_MI_T_40
        '
        Me._MI_T_40.Name = "_MI_T_40"
        Me._MI_T_40.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_40.Text = "0"
        '
        '_MI_T_41
        '
        Me._MI_T_41.Name = "_MI_T_41"
        Me._MI_T_41.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_41.Text = "1"
        '
        '_MI_T_42
        '
        Me._MI_T_42.Name = "_MI_T_42"
        Me._MI_T_42.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_42.Text = "2"
        '
        '_MI_T_43
        '
        Me._MI_T_43.Name = "_MI_T_43"
        Me._MI_T_43.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_43.Text = "3"
        '
        '_MI_T_44
        '
        Me._MI_T_44.Name = "_MI_T_44"
        Me._MI_T_44.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_44.Text = "4"
        '
        '_MI_T_45
        '
        Me._MI_T_45.Name = "_MI_T_45"
        Me._MI_T_45.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_45.Text = "5"
        '
        '_MI_T_46
        '
        Me._MI_T_46.Name = "_MI_T_46"
        Me._MI_T_46.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_46.Text = "6"
        '
        '_MI_T_47
        '
        Me._MI_T_47.Name = "_MI_T_47"
        Me._MI_T_47.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_47.Text = "7"
        '
        '_MI_T_48
        '
        Me._MI_T_48.Name = "_MI_T_48"
        Me._MI_T_48.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_48.Text = "8"
        '
        '_MI_T_49
        '
        Me._MI_T_49.Name = "_MI_T_49"
        Me._MI_T_49.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_49.Text = "9"
        '
        '_MI_T_50P
        '
        Me._MI_T_50P.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me._MI_T_50, Me._MI_T_51, Me._MI_T_52, Me._MI_T_53, Me._MI_T_54, Me._MI_T_55, Me._MI_T_56, Me._MI_T_57, Me._MI_T_58, Me._MI_T_59})
        Me._MI_T_50P.Name = "_MI_T_50P"
        Me._MI_T_50P.Size = New System.Drawing.Size(118, 22)
        Me._MI_T_50P.Text = "5"
        '
        '_MI_T_50
        '
        Me._MI_T_50.Name = "_MI_T_50"
        Me._MI_T_50.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_50.Text = "0"
        '
        '_MI_T_51
        '
        Me._MI_T_51.Name = "_MI_T_51"
        Me._MI_T_51.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_51.Text = "1"
        '
        '_MI_T_52
        '
        Me._MI_T_52.Name = "_MI_T_52"
        Me._MI_T_52.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_52.Text = "2"
        '
        '_MI_T_53
        '
        Me._MI_T_53.Name = "_MI_T_53"
        Me._MI_T_53.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_53.Text = "3"
        '
        '_MI_T_54
        '
        Me._MI_T_54.Name = "_MI_T_54"
        Me._MI_T_54.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_54.Text = "4"
        '
        '_MI_T_55
        '
        Me._MI_T_55.Name = "_MI_T_55"
        Me._MI_T_55.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_55.Text = "5"
        '
        '_MI_T_56
        '
        Me._MI_T_56.Name = "_MI_T_56"
        Me._MI_T_56.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_56.Text = "6"
        '
        '_MI_T_57
        '
        Me._MI_T_57.Name = "_MI_T_57"
        Me._MI_T_57.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_57.Text = "7"
        '
        '_MI_T_58
        '
        Me._MI_T_58.Name = "_MI_T_58"
        Me._MI_T_58.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_58.Text = "8"
        '
        '_MI_T_59
        '
        Me._MI_T_59.Name = "_MI_T_59"
        Me._MI_T_59.Size = New System.Drawing.Size(76, 22)
        Me._MI_T_59.Text = "9"
        '
        '_FLP
        '
        Me._FLP.AutoSize = True
        Me._FLP.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me._FLP.BackColor = System.Drawing.Color.White
        Me._FLP.Controls.Add(Me._LD_Gen)
        Me._FLP.Controls.Add(Me._LD_Y)
        Me._FLP.Controls.Add(Me._LD_Sep1)
        Me._FLP.Controls.Add(Me._LD_M)
        Me._FLP.Controls.Add(Me._LD_Sep2)
        Me._FLP.Controls.Add(Me._LD_D)
        Me._FLP.Controls.Add(Me._LD_Yobi)
        Me._FLP.Controls.Add(Me._LT_Plus)
        Me._FLP.Controls.Add(Me._LT_AM)
        Me._FLP.Controls.Add(Me._LT_H)
        Me._FLP.Controls.Add(Me._LT_Sep1)
        Me._FLP.Controls.Add(Me._LT_M)
        Me._FLP.Controls.Add(Me._LT_Sep2)
        Me._FLP.Controls.Add(Me._LT_S)
        Me._FLP.Dock = System.Windows.Forms.DockStyle.Fill
        Me._FLP.Location = New System.Drawing.Point(0, 0)
        Me._FLP.Margin = New System.Windows.Forms.Padding(0)
        Me._FLP.Name = "_FLP"
        Me._FLP.Size = New System.Drawing.Size(292, 24)
        Me._FLP.TabIndex = 6
        '
        '_LD_Gen
        '
        Me._LD_Gen.BackColor = System.Drawing.Color.Transparent
        Me._LD_Gen.ContextMenuStrip = Me._CMS_Gen
        Me._LD_Gen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LD_Gen.Location = New System.Drawing.Point(0, 0)
        Me._LD_Gen.Margin = New System.Windows.Forms.Padding(0)
        Me._LD_Gen.Name = "_LD_Gen"
        Me._LD_Gen.Size = New System.Drawing.Size(20, 16)
        Me._LD_Gen.TabIndex = 0
        Me._LD_Gen.Text = "平"
        Me._LD_Gen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LD_Y
        '
        Me._LD_Y.BackColor = System.Drawing.Color.Transparent
        Me._LD_Y.ContextMenuStrip = Me._CMS_Day
        Me._LD_Y.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LD_Y.Location = New System.Drawing.Point(20, 0)
        Me._LD_Y.Margin = New System.Windows.Forms.Padding(0)
        Me._LD_Y.Name = "_LD_Y"
        Me._LD_Y.Size = New System.Drawing.Size(40, 16)
        Me._LD_Y.TabIndex = 1
        Me._LD_Y.Text = "2000"
        Me._LD_Y.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LD_Sep1
        '
        Me._LD_Sep1.BackColor = System.Drawing.Color.Transparent
        Me._LD_Sep1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LD_Sep1.Location = New System.Drawing.Point(60, 0)
        Me._LD_Sep1.Margin = New System.Windows.Forms.Padding(0)
        Me._LD_Sep1.Name = "_LD_Sep1"
        Me._LD_Sep1.Size = New System.Drawing.Size(12, 16)
        Me._LD_Sep1.TabIndex = 5
        Me._LD_Sep1.Text = "/"
        Me._LD_Sep1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LD_M
        '
        Me._LD_M.BackColor = System.Drawing.Color.Transparent
        Me._LD_M.ContextMenuStrip = Me._CMS_Day
        Me._LD_M.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LD_M.Location = New System.Drawing.Point(72, 0)
        Me._LD_M.Margin = New System.Windows.Forms.Padding(0)
        Me._LD_M.Name = "_LD_M"
        Me._LD_M.Size = New System.Drawing.Size(24, 16)
        Me._LD_M.TabIndex = 6
        Me._LD_M.Text = "00"
        Me._LD_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LD_Sep2
        '
        Me._LD_Sep2.BackColor = System.Drawing.Color.Transparent
        Me._LD_Sep2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LD_Sep2.Location = New System.Drawing.Point(96, 0)
        Me._LD_Sep2.Margin = New System.Windows.Forms.Padding(0)
        Me._LD_Sep2.Name = "_LD_Sep2"
        Me._LD_Sep2.Size = New System.Drawing.Size(12, 16)
        Me._LD_Sep2.TabIndex = 8
        Me._LD_Sep2.Text = "/"
        Me._LD_Sep2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LD_D
        '
        Me._LD_D.BackColor = System.Drawing.Color.Transparent
        Me._LD_D.ContextMenuStrip = Me._CMS_Day
        Me._LD_D.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LD_D.Location = New System.Drawing.Point(108, 0)
        Me._LD_D.Margin = New System.Windows.Forms.Padding(0)
        Me._LD_D.Name = "_LD_D"
        Me._LD_D.Size = New System.Drawing.Size(24, 16)
        Me._LD_D.TabIndex = 9
        Me._LD_D.Text = "00"
        Me._LD_D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LD_Yobi
        '
        Me._LD_Yobi.BackColor = System.Drawing.Color.Transparent
        Me._LD_Yobi.ContextMenuStrip = Me._CMS_Cal
        Me._LD_Yobi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LD_Yobi.Location = New System.Drawing.Point(132, 0)
        Me._LD_Yobi.Margin = New System.Windows.Forms.Padding(0)
        Me._LD_Yobi.Name = "_LD_Yobi"
        Me._LD_Yobi.Size = New System.Drawing.Size(20, 16)
        Me._LD_Yobi.TabIndex = 11
        Me._LD_Yobi.Text = "月"
        Me._LD_Yobi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LT_Plus
        '
        Me._LT_Plus.BackColor = System.Drawing.Color.Transparent
        Me._LT_Plus.ContextMenuStrip = Me._CMS_Plus
        Me._LT_Plus.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LT_Plus.Location = New System.Drawing.Point(152, 0)
        Me._LT_Plus.Margin = New System.Windows.Forms.Padding(0)
        Me._LT_Plus.Name = "_LT_Plus"
        Me._LT_Plus.Size = New System.Drawing.Size(14, 16)
        Me._LT_Plus.TabIndex = 12
        Me._LT_Plus.Text = "+"
        Me._LT_Plus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LT_AM
        '
        Me._LT_AM.BackColor = System.Drawing.Color.Transparent
        Me._LT_AM.ContextMenuStrip = Me._CMS_AM
        Me._LT_AM.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LT_AM.Location = New System.Drawing.Point(166, 0)
        Me._LT_AM.Margin = New System.Windows.Forms.Padding(0)
        Me._LT_AM.Name = "_LT_AM"
        Me._LT_AM.Size = New System.Drawing.Size(30, 16)
        Me._LT_AM.TabIndex = 13
        Me._LT_AM.Text = "AM"
        Me._LT_AM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LT_H
        '
        Me._LT_H.BackColor = System.Drawing.Color.Transparent
        Me._LT_H.ContextMenuStrip = Me._CMS_Time
        Me._LT_H.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LT_H.Location = New System.Drawing.Point(196, 0)
        Me._LT_H.Margin = New System.Windows.Forms.Padding(0)
        Me._LT_H.Name = "_LT_H"
        Me._LT_H.Size = New System.Drawing.Size(24, 16)
        Me._LT_H.TabIndex = 14
        Me._LT_H.Text = "00"
        Me._LT_H.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_LT_Sep1
        '
        Me._LT_Sep1.BackColor = System.Drawing.Color.Transparent
        Me._LT_Sep1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LT_Sep1.Location = New System.Drawing.Point(220, 0)
        Me._LT_Sep1.Margin = New System.Windows.Forms.Padding(0)
        Me._LT_Sep1.Name = "_LT_Sep1"
        Me._LT_Sep1.Size = New System.Drawing.Size(12, 16)
        Me._LT_Sep1.TabIndex = 16
        Me._LT_Sep1.Text = "："
        Me._LT_Sep1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LT_M
        '
        Me._LT_M.BackColor = System.Drawing.Color.Transparent
        Me._LT_M.ContextMenuStrip = Me._CMS_Time
        Me._LT_M.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LT_M.Location = New System.Drawing.Point(232, 0)
        Me._LT_M.Margin = New System.Windows.Forms.Padding(0)
        Me._LT_M.Name = "_LT_M"
        Me._LT_M.Size = New System.Drawing.Size(24, 16)
        Me._LT_M.TabIndex = 17
        Me._LT_M.Text = "00"
        Me._LT_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LT_Sep2
        '
        Me._LT_Sep2.BackColor = System.Drawing.Color.Transparent
        Me._LT_Sep2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LT_Sep2.Location = New System.Drawing.Point(256, 0)
        Me._LT_Sep2.Margin = New System.Windows.Forms.Padding(0)
        Me._LT_Sep2.Name = "_LT_Sep2"
        Me._LT_Sep2.Size = New System.Drawing.Size(12, 16)
        Me._LT_Sep2.TabIndex = 19
        Me._LT_Sep2.Text = "："
        Me._LT_Sep2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_LT_S
        '
        Me._LT_S.BackColor = System.Drawing.Color.Transparent
        Me._LT_S.ContextMenuStrip = Me._CMS_Time
        Me._LT_S.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._LT_S.Location = New System.Drawing.Point(268, 0)
        Me._LT_S.Margin = New System.Windows.Forms.Padding(0)
        Me._LT_S.Name = "_LT_S"
        Me._LT_S.Size = New System.Drawing.Size(24, 16)
        Me._LT_S.TabIndex = 20
        Me._LT_S.Text = "00"
        Me._LT_S.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_TT
        '
        Me._TT.UseAnimation = False
        Me._TT.UseFading = False
        '
        'TalriTro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.LightGray
        Me.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Controls.Add(Me._FLP)
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "TalriTro"
        Me.Size = New System.Drawing.Size(292, 24)
        Me._CMS_AM.ResumeLayout(False)
        Me._CMS_Day.ResumeLayout(False)
        Me._CMS_Gen.ResumeLayout(False)
        Me._CMS_Plus.ResumeLayout(False)
        Me._CMS_Time.ResumeLayout(False)
        Me._FLP.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

#Region "Components"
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
    Friend WithEvents _MI_D_15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_20P As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_30P As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_D_31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_G As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_H As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_M As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Next As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Now As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Null As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_PM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Prev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_R As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_S As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_SelDt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Sub_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Sub_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Sub_1D_CV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Sub_1D_TD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Sub_1M_CV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Sub_1M_TD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Sub_1W_CV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Sub_1W_TD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_Today As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_00P As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _MI_T_06 As ToolStripMenuItem
    Friend WithEvents _MI_T_07 As ToolStripMenuItem
    Friend WithEvents _MI_T_08 As ToolStripMenuItem
    Friend WithEvents _MI_T_09 As ToolStripMenuItem
    Friend WithEvents _MI_T_10 As ToolStripMenuItem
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
#End Region

End Class
