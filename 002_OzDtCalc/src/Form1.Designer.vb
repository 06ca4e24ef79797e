<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
    Me._B_Do = New System.Windows.Forms.Button
    Me._DTP1 = New TalriTro.TalriTro
    Me._DTP2 = New TalriTro.TalriTro
    Me._GB = New System.Windows.Forms.GroupBox
    Me._RB_Minus = New System.Windows.Forms.RadioButton
    Me._RB_Plus = New System.Windows.Forms.RadioButton
    Me._L01 = New System.Windows.Forms.Label
    Me._L02 = New System.Windows.Forms.Label
    Me._L03 = New System.Windows.Forms.Label
    Me._L04 = New System.Windows.Forms.Label
    Me._L05 = New System.Windows.Forms.Label
    Me._L06 = New System.Windows.Forms.Label
    Me._L_Edu = New System.Windows.Forms.Label
    Me._TB_T = New System.Windows.Forms.TextBox
    Me._TT = New System.Windows.Forms.ToolTip(Me.components)
    Me._UD_Y = New OzUD.OzUD
    Me._UD_M = New OzUD.OzUD
    Me._UD_D = New OzUD.OzUD
    Me._L07 = New System.Windows.Forms.Label
    Me._GB.SuspendLayout()
    Me.SuspendLayout()
    '
    '_B_Do
    '
    Me._B_Do.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._B_Do.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me._B_Do.Location = New System.Drawing.Point(100, 70)
    Me._B_Do.Name = "_B_Do"
    Me._B_Do.Size = New System.Drawing.Size(54, 29)
    Me._B_Do.TabIndex = 16
    Me._B_Do.Text = "計算"
    Me._B_Do.UseVisualStyleBackColor = True
    '
    '_DTP1
    '
    Me._DTP1.AutoSize = True
    Me._DTP1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me._DTP1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me._DTP1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._DTP1.ImeMode = System.Windows.Forms.ImeMode.Off
    Me._DTP1.Location = New System.Drawing.Point(3, 24)
    Me._DTP1.Margin = New System.Windows.Forms.Padding(0)
    Me._DTP1.Name = "_DTP1"
    Me._DTP1.Oz12H = False
    Me._DTP1.OzBaseDate = New Date(2000, 1, 1, 0, 0, 0, 0)
    Me._DTP1.OzChangeable = True
    Me._DTP1.OzEnableDay = True
    Me._DTP1.OzEnableHour = True
    Me._DTP1.OzEnableMinute = True
    Me._DTP1.OzEnableMonth = True
    Me._DTP1.OzEnablePlus = False
    Me._DTP1.OzEnableSecond = True
    Me._DTP1.OzEnableYear = True
    Me._DTP1.OzEra = "令"
    Me._DTP1.OzInputDate = True
    Me._DTP1.OzInputTime = False
    Me._DTP1.OzPlusMinus = " "
    Me._DTP1.OzUseHolidayColor = True
    Me._DTP1.OzYearLength = 4
    Me._DTP1.Size = New System.Drawing.Size(235, 33)
    Me._DTP1.TabIndex = 0
    Me._DTP1.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
    '
    '_DTP2
    '
    Me._DTP2.AutoSize = True
    Me._DTP2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me._DTP2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me._DTP2.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._DTP2.ImeMode = System.Windows.Forms.ImeMode.Off
    Me._DTP2.Location = New System.Drawing.Point(243, 24)
    Me._DTP2.Margin = New System.Windows.Forms.Padding(0)
    Me._DTP2.Name = "_DTP2"
    Me._DTP2.Oz12H = False
    Me._DTP2.OzBaseDate = New Date(2000, 1, 1, 0, 0, 0, 0)
    Me._DTP2.OzChangeable = True
    Me._DTP2.OzEnableDay = True
    Me._DTP2.OzEnableHour = False
    Me._DTP2.OzEnableMinute = False
    Me._DTP2.OzEnableMonth = True
    Me._DTP2.OzEnablePlus = False
    Me._DTP2.OzEnableSecond = False
    Me._DTP2.OzEnableYear = True
    Me._DTP2.OzEra = "令"
    Me._DTP2.OzInputDate = True
    Me._DTP2.OzInputTime = False
    Me._DTP2.OzPlusMinus = " "
    Me._DTP2.OzUseHolidayColor = True
    Me._DTP2.OzYearLength = 4
    Me._DTP2.Size = New System.Drawing.Size(235, 33)
    Me._DTP2.TabIndex = 1
    Me._DTP2.Value = New Date(1900, 1, 1, 0, 0, 0, 0)
    '
    '_GB
    '
    Me._GB.Controls.Add(Me._RB_Minus)
    Me._GB.Controls.Add(Me._RB_Plus)
    Me._GB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me._GB.Location = New System.Drawing.Point(3, 64)
    Me._GB.Name = "_GB"
    Me._GB.Size = New System.Drawing.Size(91, 35)
    Me._GB.TabIndex = 11
    Me._GB.TabStop = False
    '
    '_RB_Minus
    '
    Me._RB_Minus.AutoSize = True
    Me._RB_Minus.Location = New System.Drawing.Point(48, 12)
    Me._RB_Minus.Name = "_RB_Minus"
    Me._RB_Minus.Size = New System.Drawing.Size(35, 16)
    Me._RB_Minus.TabIndex = 1
    Me._RB_Minus.TabStop = True
    Me._RB_Minus.Text = "－"
    Me._TT.SetToolTip(Me._RB_Minus, "終了日を修正します")
    Me._RB_Minus.UseVisualStyleBackColor = True
    '
    '_RB_Plus
    '
    Me._RB_Plus.AutoSize = True
    Me._RB_Plus.Location = New System.Drawing.Point(7, 12)
    Me._RB_Plus.Name = "_RB_Plus"
    Me._RB_Plus.Size = New System.Drawing.Size(35, 16)
    Me._RB_Plus.TabIndex = 0
    Me._RB_Plus.TabStop = True
    Me._RB_Plus.Text = "＋"
    Me._TT.SetToolTip(Me._RB_Plus, "開始日を修正します")
    Me._RB_Plus.UseVisualStyleBackColor = True
    '
    '_L01
    '
    Me._L01.AutoSize = True
    Me._L01.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._L01.Location = New System.Drawing.Point(84, 4)
    Me._L01.Name = "_L01"
    Me._L01.Size = New System.Drawing.Size(52, 21)
    Me._L01.TabIndex = 4
    Me._L01.Text = "開始"
    '
    '_L02
    '
    Me._L02.AutoSize = True
    Me._L02.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._L02.Location = New System.Drawing.Point(323, 4)
    Me._L02.Name = "_L02"
    Me._L02.Size = New System.Drawing.Size(47, 19)
    Me._L02.TabIndex = 5
    Me._L02.Text = "終了"
    '
    '_L03
    '
    Me._L03.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._L03.Location = New System.Drawing.Point(241, 66)
    Me._L03.Name = "_L03"
    Me._L03.Size = New System.Drawing.Size(34, 30)
    Me._L03.TabIndex = 3
    Me._L03.Text = "年"
    Me._L03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    '_L04
    '
    Me._L04.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._L04.Location = New System.Drawing.Point(341, 66)
    Me._L04.Name = "_L04"
    Me._L04.Size = New System.Drawing.Size(34, 30)
    Me._L04.TabIndex = 7
    Me._L04.Text = "月"
    Me._L04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    '_L05
    '
    Me._L05.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._L05.Location = New System.Drawing.Point(441, 66)
    Me._L05.Name = "_L05"
    Me._L05.Size = New System.Drawing.Size(34, 30)
    Me._L05.TabIndex = 9
    Me._L05.Text = "日"
    Me._L05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    '_L06
    '
    Me._L06.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._L06.Location = New System.Drawing.Point(442, 105)
    Me._L06.Name = "_L06"
    Me._L06.Size = New System.Drawing.Size(34, 30)
    Me._L06.TabIndex = 13
    Me._L06.Text = "日"
    Me._L06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    '_L_Edu
    '
    Me._L_Edu.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._L_Edu.Location = New System.Drawing.Point(12, 104)
    Me._L_Edu.Name = "_L_Edu"
    Me._L_Edu.Size = New System.Drawing.Size(84, 31)
    Me._L_Edu.TabIndex = 15
    Me._L_Edu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me._L_Edu.Visible = False
    '
    '_TB_T
    '
    Me._TB_T.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._TB_T.Location = New System.Drawing.Point(347, 103)
    Me._TB_T.Name = "_TB_T"
    Me._TB_T.ReadOnly = True
    Me._TB_T.Size = New System.Drawing.Size(95, 34)
    Me._TB_T.TabIndex = 14
    Me._TB_T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    '_UD_Y
    '
    Me._UD_Y.AddButtonColor = System.Drawing.Color.Gainsboro
    Me._UD_Y.AllowKeyInput = True
    Me._UD_Y.AutoIncrement = True
    Me._UD_Y.BackColor = System.Drawing.SystemColors.Window
    Me._UD_Y.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me._UD_Y.CulletPositionOnEnter = OzUD.OzUD.ENumCulletPosOnEnter.NonSelect
    Me._UD_Y.DecimalPlaces = 0
    Me._UD_Y.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._UD_Y.ForeColor = System.Drawing.SystemColors.WindowText
    Me._UD_Y.ImeMode = System.Windows.Forms.ImeMode.Off
    Me._UD_Y.Increment = New Decimal(New Integer() {1, 0, 0, 0})
    Me._UD_Y.InputType = OzUD.OzUD.EnumInputType.Numeric
    Me._UD_Y.InsertMode = False
    Me._UD_Y.IntDate = 0
    Me._UD_Y.IntTime = 0
    Me._UD_Y.Location = New System.Drawing.Point(175, 64)
    Me._UD_Y.Margin = New System.Windows.Forms.Padding(0)
    Me._UD_Y.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
    Me._UD_Y.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
    Me._UD_Y.Name = "_UD_Y"
    Me._UD_Y.PaddingZeroLength = 0
    Me._UD_Y.Preset = New Decimal(New Integer() {0, 0, 0, 0})
    Me._UD_Y.SelectionColor = System.Drawing.Color.RoyalBlue
    Me._UD_Y.Size = New System.Drawing.Size(66, 34)
    Me._UD_Y.SubButtonColor = System.Drawing.Color.Gray
    Me._UD_Y.TabIndex = 17
    Me._UD_Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me._UD_Y.ThousandsSeparator = False
    Me._UD_Y.Value = New Decimal(New Integer() {0, 0, 0, 0})
    Me._UD_Y.ValueOnEnter = OzUD.OzUD.ENumValueOnEnter.RetainValue
    '
    '_UD_M
    '
    Me._UD_M.AddButtonColor = System.Drawing.Color.Gainsboro
    Me._UD_M.AllowKeyInput = True
    Me._UD_M.AutoIncrement = True
    Me._UD_M.BackColor = System.Drawing.SystemColors.Window
    Me._UD_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me._UD_M.CulletPositionOnEnter = OzUD.OzUD.ENumCulletPosOnEnter.NonSelect
    Me._UD_M.DecimalPlaces = 0
    Me._UD_M.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._UD_M.ForeColor = System.Drawing.SystemColors.WindowText
    Me._UD_M.ImeMode = System.Windows.Forms.ImeMode.Off
    Me._UD_M.Increment = New Decimal(New Integer() {1, 0, 0, 0})
    Me._UD_M.InputType = OzUD.OzUD.EnumInputType.Numeric
    Me._UD_M.InsertMode = False
    Me._UD_M.IntDate = 0
    Me._UD_M.IntTime = 0
    Me._UD_M.Location = New System.Drawing.Point(275, 64)
    Me._UD_M.Margin = New System.Windows.Forms.Padding(0)
    Me._UD_M.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
    Me._UD_M.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
    Me._UD_M.Name = "_UD_M"
    Me._UD_M.PaddingZeroLength = 0
    Me._UD_M.Preset = New Decimal(New Integer() {0, 0, 0, 0})
    Me._UD_M.SelectionColor = System.Drawing.Color.RoyalBlue
    Me._UD_M.Size = New System.Drawing.Size(66, 34)
    Me._UD_M.SubButtonColor = System.Drawing.Color.Gray
    Me._UD_M.TabIndex = 18
    Me._UD_M.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me._UD_M.ThousandsSeparator = False
    Me._UD_M.Value = New Decimal(New Integer() {0, 0, 0, 0})
    Me._UD_M.ValueOnEnter = OzUD.OzUD.ENumValueOnEnter.RetainValue
    '
    '_UD_D
    '
    Me._UD_D.AddButtonColor = System.Drawing.Color.Gainsboro
    Me._UD_D.AllowKeyInput = True
    Me._UD_D.AutoIncrement = True
    Me._UD_D.BackColor = System.Drawing.SystemColors.Window
    Me._UD_D.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me._UD_D.CulletPositionOnEnter = OzUD.OzUD.ENumCulletPosOnEnter.NonSelect
    Me._UD_D.DecimalPlaces = 0
    Me._UD_D.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._UD_D.ForeColor = System.Drawing.SystemColors.WindowText
    Me._UD_D.ImeMode = System.Windows.Forms.ImeMode.Off
    Me._UD_D.Increment = New Decimal(New Integer() {1, 0, 0, 0})
    Me._UD_D.InputType = OzUD.OzUD.EnumInputType.Numeric
    Me._UD_D.InsertMode = False
    Me._UD_D.IntDate = 0
    Me._UD_D.IntTime = 0
    Me._UD_D.Location = New System.Drawing.Point(375, 64)
    Me._UD_D.Margin = New System.Windows.Forms.Padding(0)
    Me._UD_D.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
    Me._UD_D.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
    Me._UD_D.Name = "_UD_D"
    Me._UD_D.PaddingZeroLength = 0
    Me._UD_D.Preset = New Decimal(New Integer() {0, 0, 0, 0})
    Me._UD_D.SelectionColor = System.Drawing.Color.RoyalBlue
    Me._UD_D.Size = New System.Drawing.Size(66, 34)
    Me._UD_D.SubButtonColor = System.Drawing.Color.Gray
    Me._UD_D.TabIndex = 19
    Me._UD_D.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me._UD_D.ThousandsSeparator = False
    Me._UD_D.Value = New Decimal(New Integer() {0, 0, 0, 0})
    Me._UD_D.ValueOnEnter = OzUD.OzUD.ENumValueOnEnter.RetainValue
    '
    '_L07
    '
    Me._L07.AutoSize = True
    Me._L07.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me._L07.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
    Me._L07.Location = New System.Drawing.Point(12, 104)
    Me._L07.Name = "_L07"
    Me._L07.Size = New System.Drawing.Size(272, 16)
    Me._L07.TabIndex = 20
    Me._L07.Text = "＋は開始日に加算､－は終了日から減算"
    '
    'Form1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoSize = True
    Me.ClientSize = New System.Drawing.Size(483, 144)
    Me.Controls.Add(Me._L07)
    Me.Controls.Add(Me._UD_D)
    Me.Controls.Add(Me._UD_M)
    Me.Controls.Add(Me._UD_Y)
    Me.Controls.Add(Me._B_Do)
    Me.Controls.Add(Me._DTP1)
    Me.Controls.Add(Me._DTP2)
    Me.Controls.Add(Me._TB_T)
    Me.Controls.Add(Me._GB)
    Me.Controls.Add(Me._L01)
    Me.Controls.Add(Me._L02)
    Me.Controls.Add(Me._L03)
    Me.Controls.Add(Me._L04)
    Me.Controls.Add(Me._L05)
    Me.Controls.Add(Me._L06)
    Me.Controls.Add(Me._L_Edu)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "Form1"
    Me.Text = "OzDtCalc"
    Me.TopMost = True
    Me._GB.ResumeLayout(False)
    Me._GB.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents _B_Do As System.Windows.Forms.Button
  Friend WithEvents _DTP1 As TalriTro.TalriTro
  Friend WithEvents _DTP2 As TalriTro.TalriTro
  Friend WithEvents _GB As System.Windows.Forms.GroupBox
  Friend WithEvents _L01 As System.Windows.Forms.Label
  Friend WithEvents _L02 As System.Windows.Forms.Label
  Friend WithEvents _L03 As System.Windows.Forms.Label
  Friend WithEvents _L04 As System.Windows.Forms.Label
  Friend WithEvents _L05 As System.Windows.Forms.Label
  Friend WithEvents _L06 As System.Windows.Forms.Label
  Friend WithEvents _L_Edu As System.Windows.Forms.Label
  Friend WithEvents _RB_Minus As System.Windows.Forms.RadioButton
  Friend WithEvents _RB_Plus As System.Windows.Forms.RadioButton
  Friend WithEvents _TB_T As System.Windows.Forms.TextBox
  Friend WithEvents _TT As System.Windows.Forms.ToolTip
  Friend WithEvents _UD_Y As OzUD.OzUD
  Friend WithEvents _UD_M As OzUD.OzUD
  Friend WithEvents _UD_D As OzUD.OzUD
  Friend WithEvents _L07 As System.Windows.Forms.Label

End Class
