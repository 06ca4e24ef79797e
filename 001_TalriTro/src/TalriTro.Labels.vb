' Partial class of a date-and-time entry control built from a row of labels in a FlowLayoutPanel,
' one label per field. _Resize measures the font to size each label, shows only the fields that
' the input flags enable, and refills the panel in a fixed order. _GetCurCtrl, _CurCtrlChg and
' _CurPosChg keep the selected label (_CurCtrl) and its 1-based position among the visible
' editable labels (_CurPos) in step, and show that label in bold. _ValChg changes the selected
' field by "+" or "-", rewrites every field label from the resulting date and then calls
' _MakeDate. Exceptions are caught in each method and appended to a log file by _LogOut, so none
' reach the caller.
Partial Public Class TalriTro
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Set once the walk in _CurCtrlChgSub or _CurPosChgSub reaches its target, so that later
    ''' labels in the same walk are only reset to regular weight.
    ''' </summary>
    Dim _Find As Boolean
    ''' <summary>
    ''' 1-based position of _CurCtrl among the visible editable labels, counted in the order Gen, Y,
    ''' M, D, Plus, AM, H, M, S. 0 means the last walk did not find the label.
    ''' </summary>
    Dim _CurPos As Integer
    ''' <summary>
    ''' Counter used during a walk. It is reset to 0 before each walk and raised once per visible
    ''' label.
    ''' </summary>
    Dim _WkPos As Integer
    Dim _CurCtrl As Windows.Forms.Label

    Friend WithEvents _FLP As System.Windows.Forms.FlowLayoutPanel

    ''' <summary>
    ''' _Pnt must be in screen coordinates, because each label's client rectangle is converted to
    ''' screen space before the test. The first label that contains the point wins. A point over a
    ''' separator, over _LD_Yobi or outside every label leaves the selection unchanged.
    ''' </summary>
    Private Sub _GetCurCtrl(ByVal _Pnt As Point)
        Try
            If _LD_Gen.RectangleToScreen(_LD_Gen.ClientRectangle).Contains(_Pnt.X, _Pnt.Y) Then
                _CurCtrl = _LD_Gen
                _CurCtrlChg(_CurCtrl)
            ElseIf _LD_Y.RectangleToScreen(_LD_Y.ClientRectangle).Contains(_Pnt.X, _Pnt.Y) Then
                _CurCtrl = _LD_Y
                _CurCtrlChg(_CurCtrl)
            ElseIf _LD_M.RectangleToScreen(_LD_M.ClientRectangle).Contains(_Pnt.X, _Pnt.Y) Then
                _CurCtrl = _LD_M
                _CurCtrlChg(_CurCtrl)
            ElseIf _LD_D.RectangleToScreen(_LD_D.ClientRectangle).Contains(_Pnt.X, _Pnt.Y) Then
                _CurCtrl = _LD_D
                _CurCtrlChg(_CurCtrl)
            ElseIf _LT_Plus.RectangleToScreen(_LT_Plus.ClientRectangle).Contains(_Pnt.X, _Pnt.Y) Then
                _CurCtrl = _LT_Plus
                _CurCtrlChg(_CurCtrl)
            ElseIf _LT_AM.RectangleToScreen(_LT_AM.ClientRectangle).Contains(_Pnt.X, _Pnt.Y) Then
                _CurCtrl = _LT_AM
                _CurCtrlChg(_CurCtrl)
            ElseIf _LT_H.RectangleToScreen(_LT_H.ClientRectangle).Contains(_Pnt.X, _Pnt.Y) Then
                _CurCtrl = _LT_H
                _CurCtrlChg(_CurCtrl)
            ElseIf _LT_M.RectangleToScreen(_LT_M.ClientRectangle).Contains(_Pnt.X, _Pnt.Y) Then
                _CurCtrl = _LT_M
                _CurCtrlChg(_CurCtrl)
            ElseIf _LT_S.RectangleToScreen(_LT_S.ClientRectangle).Contains(_Pnt.X, _Pnt.Y) Then
                _CurCtrl = _LT_S
                _CurCtrlChg(_CurCtrl)
            End If
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sizes every label from the current font, shows only the enabled fields and rebuilds the
    ''' panel. It must run again whenever _InpDt, _InpTim, the _Enb flags, _12H, _YLen or the era
    ''' symbol in _CurGen changes.
    ''' </summary>
    Private Sub _Resize()
        Try
            Dim _sz As SizeF
            Dim _Y2Hikaku_w As Integer
            Dim _GenHikaku_w As Integer
            Dim _Hikaku_w As Integer
            Dim _Sep_w As Integer
            Dim _TSep_w As Integer
            Dim _GenHikaku_h As Integer
            ' The scratch bitmap only supplies a Graphics object for MeasureString. The font is
            ' forced to Regular weight so that sizes stay the same whether or not a label is
            ' currently bold.
            Using _Bm As New Bitmap(100, 50)
                Using _g As Graphics = Graphics.FromImage(_Bm)
                    Using _Ftn As New Font(_Fnt.FontFamily, _Fnt.Size, FontStyle.Regular)
                        Using _SF As New StringFormat
                            'GenHikaku
                            _sz = _g.MeasureString("平", _Ftn, 100, _SF)
                            ' Widths are padded or trimmed from the measured size. For example, if
                            ' "00" measures 20 px wide, _Hikaku_w is CInt(20 * 1.1) = 22. The
                            ' height of one wide glyph, times 0.95, is used as the height of every
                            ' label.
                            _GenHikaku_w = CInt(_sz.Width * 0.9)
                            _GenHikaku_h = CInt(_sz.Height * 0.95)
                            'Y2Hikaku
                            _sz = _g.MeasureString("0000", _Ftn, 100, _SF)
                            _Y2Hikaku_w = CInt(_sz.Width * 1.1)
                            'Hikaku
                            _sz = _g.MeasureString("00", _Ftn, 100, _SF)
                            _Hikaku_w = CInt(_sz.Width * 1.1)
                            'Sep
                            _sz = _g.MeasureString("/", _Ftn, 100, _SF)
                            _Sep_w = CInt(_sz.Width * 0.9)
                            'TSep
                            _sz = _g.MeasureString(":", _Ftn, 100, _SF)
                            _TSep_w = CInt(_sz.Width * 0.9)
                        End Using
                    End Using
                End Using
            End Using

            'サイズセット
            _LD_Gen.Size = New Size(_GenHikaku_w, _GenHikaku_h)
            ' Only the "西" year with _YLen = 4 gets the four-digit width. Every other case shows
            ' two digits.
            If _CurGen = "西" AndAlso _YLen = 4 Then
                _LD_Y.Size = New Size(_Y2Hikaku_w, _GenHikaku_h)
            Else
                _LD_Y.Size = New Size(_Hikaku_w, _GenHikaku_h)
            End If
            _LD_Sep1.Size = New Size(_Sep_w, _GenHikaku_h)
            _LD_M.Size = New Size(_Hikaku_w, _GenHikaku_h)
            _LD_Sep2.Size = New Size(_Sep_w, _GenHikaku_h)
            _LD_D.Size = New Size(_Hikaku_w, _GenHikaku_h)
            _LD_Yobi.Size = New Size(_GenHikaku_w, _GenHikaku_h)
            _LT_Plus.Size = New Size(_Sep_w, _GenHikaku_h)
            _LT_AM.Size = New Size(_GenHikaku_w, _GenHikaku_h)
            _LT_H.Size = New Size(_Hikaku_w, _GenHikaku_h)
            _LT_Sep1.Size = New Size(_TSep_w, _GenHikaku_h)
            _LT_M.Size = New Size(_Hikaku_w, _GenHikaku_h)
            _LT_Sep2.Size = New Size(_TSep_w, _GenHikaku_h)
            _LT_S.Size = New Size(_Hikaku_w, _GenHikaku_h)

            'ビジブルセット
            _LD_Gen.Visible = False
            _LD_Y.Visible = False
            _LD_M.Visible = False
            _LD_D.Visible = False
            _LD_Yobi.Visible = False
            _LD_Sep1.Visible = False
            _LD_Sep2.Visible = False
            If _InpDt Then
                _LD_Gen.Visible = True
                If _EnbY Then _LD_Y.Visible = True
                If _EnbM Then
                    _LD_Sep1.Visible = True
                    _LD_M.Visible = True
                End If
                If _EnbD Then
                    _LD_Sep2.Visible = True
                    _LD_D.Visible = True
                End If
                _LD_Yobi.Visible = True
            End If

            _LT_Plus.Visible = False
            _LT_AM.Visible = False
            _LT_H.Visible = False
            _LT_M.Visible = False
            _LT_S.Visible = False
            _LT_Sep1.Visible = False
            _LT_Sep2.Visible = False
            If _InpTim Then
                If _EnbPls Then _LT_Plus.Visible = True
                If _12H Then _LT_AM.Visible = True
                If _EnbH Then _LT_H.Visible = True
                If _EnbMin Then
                    _LT_Sep1.Visible = True
                    _LT_M.Visible = True
                End If
                If _EnbS Then
                    _LT_Sep2.Visible = True
                    _LT_S.Visible = True
                End If
            End If

            ' The panel is cleared and refilled in display order, so the flow order always matches
            ' the order that _CurCtrlChg and _CurPosChg count in. Hidden labels are left out of
            ' the panel.
            _FLP.Controls.Clear()
            If _LD_Gen.Visible Then _FLP.Controls.Add(_LD_Gen)
            If _LD_Y.Visible Then _FLP.Controls.Add(_LD_Y)
            If _LD_Sep1.Visible Then _FLP.Controls.Add(_LD_Sep1)
            If _LD_M.Visible Then _FLP.Controls.Add(_LD_M)
            If _LD_Sep2.Visible Then _FLP.Controls.Add(_LD_Sep2)
            If _LD_D.Visible Then _FLP.Controls.Add(_LD_D)
            If _LD_Yobi.Visible Then _FLP.Controls.Add(_LD_Yobi)
            If _LT_Plus.Visible Then _FLP.Controls.Add(_LT_Plus)
            If _LT_AM.Visible Then _FLP.Controls.Add(_LT_AM)
            If _LT_H.Visible Then _FLP.Controls.Add(_LT_H)
            If _LT_Sep1.Visible Then _FLP.Controls.Add(_LT_Sep1)
            If _LT_M.Visible Then _FLP.Controls.Add(_LT_M)
            If _LT_Sep2.Visible Then _FLP.Controls.Add(_LT_Sep2)
            If _LT_S.Visible Then _FLP.Controls.Add(_LT_S)

            ' Runs only after the labels are sized and placed in the panel.
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes _Ctrl the selected label and derives _CurPos from it. For example, with Gen, Y, M and
    ''' D visible, selecting _LD_M counts Gen=1, Y=2, M=3, so _CurPos becomes 3. If _Ctrl is hidden,
    ''' _CurPos stays 0.
    ''' </summary>
    Private Sub _CurCtrlChg(ByVal _Ctrl As Label)
        Try
            _CurCtrl = _Ctrl
            _CurPos = 0
            _Find = False
            _WkPos = 0
            'Gen
            _CurCtrlChgSub(_LD_Gen)
            'Y
            _CurCtrlChgSub(_LD_Y)
            'M
            _CurCtrlChgSub(_LD_M)
            'D
            _CurCtrlChgSub(_LD_D)
            'Plus
            _CurCtrlChgSub(_LT_Plus)
            'AM
            _CurCtrlChgSub(_LT_AM)
            'H
            _CurCtrlChgSub(_LT_H)
            'M
            _CurCtrlChgSub(_LT_M)
            'S
            _CurCtrlChgSub(_LT_S)
        Catch ex As Exception
            _LogOut(ex)
        Finally
            ' Runs after every visible label has been reset to regular weight, so only the current
            ' label ends up bold, even if the walk threw.
            _CurCtrl.Font = New Font(_CurCtrl.Font.FontFamily, _CurCtrl.Font.Size, FontStyle.Bold)
        End Try
    End Sub
    ''' <summary>
    ''' Called once per editable label in display order. Visibility is checked before counting, so
    ''' hidden fields do not take up a position.
    ''' </summary>
    Private Sub _CurCtrlChgSub(ByVal _Ctrl As Label)
        Try
            If _Ctrl.Visible Then
                If Not _Find Then
                    _WkPos += 1
                    If _CurCtrl Is _Ctrl Then
                        _Find = True
                        _CurPos = _WkPos
                    End If
                End If
                _Ctrl.Font = New Font(_Ctrl.Font.FontFamily, _Ctrl.Font.Size, FontStyle.Regular)
            End If
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The reverse of _CurCtrlChg: it uses the _CurPos that was set before the call to pick the
    ''' label at that visible position. If _CurPos is 0 or beyond the number of visible labels,
    ''' _CurCtrl keeps its previous label.
    ''' </summary>
    Private Sub _CurPosChg()
        Try
            _Find = False
            _WkPos = 0
            'Gen
            _CurPosChgSub(_LD_Gen)
            'Y
            _CurPosChgSub(_LD_Y)
            'M
            _CurPosChgSub(_LD_M)
            'D
            _CurPosChgSub(_LD_D)
            'Plus
            _CurPosChgSub(_LT_Plus)
            'AM
            _CurPosChgSub(_LT_AM)
            'H
            _CurPosChgSub(_LT_H)
            'M
            _CurPosChgSub(_LT_M)
            'S
            _CurPosChgSub(_LT_S)
        Catch ex As Exception
            _LogOut(ex)
        Finally
            _CurCtrl.Font = New Font(_CurCtrl.Font.FontFamily, _CurCtrl.Font.Size, FontStyle.Bold)
        End Try
    End Sub
    ''' <summary>
    ''' Positions are counted only over visible labels. With the hour hidden, for example, the
    ''' minute label takes the position the hour would have had.
    ''' </summary>
    Private Sub _CurPosChgSub(ByVal _Ctrl As Label)
        Try
            If _Ctrl.Visible Then
                If Not _Find Then
                    _WkPos += 1
                    If _CurPos = _WkPos Then
                        _Find = True
                        _CurCtrl = _Ctrl
                    End If
                End If
                _Ctrl.Font = New Font(_Ctrl.Font.FontFamily, _Ctrl.Font.Size, FontStyle.Regular)
            End If
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    ''' <summary>
    ''' _Ope "+" or "-" steps the field. For the era and sign labels, any other text is written in
    ''' as is. Era, sign and AM/PM are matched by label name, and the numeric fields by reference.
    ''' </summary>
    Private Sub _ValChg(ByVal _Lbl As Label, ByVal _Ope As String)
        Dim _Gen_Ch As Boolean
        Dim _wkDt As DateTime
        Try
            ' Starts from the current date, so for a numeric field and an _Ope other than "+" or
            ' "-" the labels are only redrawn from _CurDt.
            _wkDt = _CurDt
            Select Case _Lbl.Name
                Case "_LD_Gen"
                    _Gen_Ch = True
                    ' The era symbol steps through a ring 明→大→昭→平→令→西→明, and "-" walks it
                    ' backwards. _Gen_Ch keeps the chosen symbol from being replaced further down.
                    If _Ope = "+" Then
                        If _Lbl.Text = "明" Then
                            _Lbl.Text = "大"
                        ElseIf _Lbl.Text = "大" Then
                            _Lbl.Text = "昭"
                        ElseIf _Lbl.Text = "昭" Then
                            _Lbl.Text = "平"
                        ElseIf _Lbl.Text = "平" Then
                            _Lbl.Text = "令"
                        ElseIf _Lbl.Text = "令" Then
                            _Lbl.Text = "西"
                        ElseIf _Lbl.Text = "西" Then
                            _Lbl.Text = "明"
                        End If
                    ElseIf _Ope = "-" Then
                        If _Lbl.Text = "明" Then
                            _Lbl.Text = "西"
                        ElseIf _Lbl.Text = "大" Then
                            _Lbl.Text = "明"
                        ElseIf _Lbl.Text = "昭" Then
                            _Lbl.Text = "大"
                        ElseIf _Lbl.Text = "平" Then
                            _Lbl.Text = "昭"
                        ElseIf _Lbl.Text = "令" Then
                            _Lbl.Text = "平"
                        ElseIf _Lbl.Text = "西" Then
                            _Lbl.Text = "令"
                        End If
                    Else
                        _Lbl.Text = _Ope
                    End If
                    _CurGen = _Lbl.Text

                Case "_LT_Plus"
                    ' The sign steps through a ring "+"→"-"→"･"→"+", and "-" walks it backwards.
                    ' Any other text becomes "･" on "+" and "+" on "-".
                    If _Ope = "+" Then
                        If _Lbl.Text = "+" Then
                            _Lbl.Text = "-"
                        ElseIf _Lbl.Text = "･" Then
                            _Lbl.Text = "+"
                        Else
                            _Lbl.Text = "･"
                        End If
                    ElseIf _Ope = "-" Then
                        If _Lbl.Text = "+" Then
                            _Lbl.Text = "･"
                        ElseIf _Lbl.Text = "･" Then
                            _Lbl.Text = "-"
                        Else
                            _Lbl.Text = "+"
                        End If
                    Else
                        _Lbl.Text = _Ope
                    End If
                Case "_LT_AM"
                    ' Flips AM and PM whatever _Ope is. Any text other than "AM" becomes "AM". The
                    ' date is not changed.
                    If _Lbl.Text = "AM" Then
                        _Lbl.Text = "PM"
                    Else
                        _Lbl.Text = "AM"
                    End If

                Case Else
                    ' DateAdd works on the whole date, so a step carries into the higher fields:
                    ' 23:59:59 plus one second rolls over to the next day. A month step clamps the
                    ' day, so Jan 31 plus one month gives the last day of February. A result
                    ' outside the DateTime range throws and is logged before any label text
                    ' changes.
                    If _Ope = "+" Then
                        If _Lbl Is _LD_Y Then _wkDt = DateAdd(DateInterval.Year, 1.0#, _CurDt)
                        If _Lbl Is _LD_M Then _wkDt = DateAdd(DateInterval.Month, 1.0#, _CurDt)
                        If _Lbl Is _LD_D Then _wkDt = DateAdd(DateInterval.Day, 1.0#, _CurDt)
                        If _Lbl Is _LT_H Then _wkDt = DateAdd(DateInterval.Hour, 1.0#, _CurDt)
                        If _Lbl Is _LT_M Then _wkDt = DateAdd(DateInterval.Minute, 1.0#, _CurDt)
                        If _Lbl Is _LT_S Then _wkDt = DateAdd(DateInterval.Second, 1.0#, _CurDt)
                    ElseIf _Ope = "-" Then
                        If _Lbl Is _LD_Y Then _wkDt = DateAdd(DateInterval.Year, -1.0#, _CurDt)
                        If _Lbl Is _LD_M Then _wkDt = DateAdd(DateInterval.Month, -1.0#, _CurDt)
                        If _Lbl Is _LD_D Then _wkDt = DateAdd(DateInterval.Day, -1.0#, _CurDt)
                        If _Lbl Is _LT_H Then _wkDt = DateAdd(DateInterval.Hour, -1.0#, _CurDt)
                        If _Lbl Is _LT_M Then _wkDt = DateAdd(DateInterval.Minute, -1.0#, _CurDt)
                        If _Lbl Is _LT_S Then _wkDt = DateAdd(DateInterval.Second, -1.0#, _CurDt)
                    End If
            End Select
            ' For "西", _YLen = 4 gives "2024" and otherwise Substring(2) gives "24". For any other
            ' era symbol, the year comes from _GetNen, and the era label is recomputed from the
            ' date unless the user has just changed the era.
            If _CurGen = "西" Then
                If _YLen = 4 Then
                    _LD_Y.Text = _wkDt.Year.ToString("0000")
                Else
                    _LD_Y.Text = _wkDt.Year.ToString("0000").Substring(2)
                End If
            Else
                _LD_Y.Text = _GetNen(_wkDt).ToString("00")
                If Not _Gen_Ch Then
                    _CurGen = _GetGen(_wkDt)
                    _LD_Gen.Text = _CurGen
                End If
            End If
            _LD_M.Text = _wkDt.Month.ToString("00")
            _LD_D.Text = _wkDt.Day.ToString("00")
            ' In 12-hour mode afternoon hours lose 12, so 15 shows as "03".
            If _12H AndAlso _wkDt.Hour >= 12 Then
                _LT_H.Text = (_wkDt.Hour - 12).ToString("00")
            Else
                _LT_H.Text = _wkDt.Hour.ToString("00")
            End If
            _LT_M.Text = _wkDt.Minute.ToString("00")
            _LT_S.Text = _wkDt.Second.ToString("00")

            ' Runs only after every field label has been rewritten. _CurDt itself is not assigned
            ' in this method.
            _MakeDate()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions thrown by subscribers are logged here rather than passed back to the code that
    ''' raised the event.
    ''' </summary>
    Private Sub _VCEvent()
        Try
            RaiseEvent ValueChanged(Me, New EventArgs())
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _EnterEvent()
        Try
            RaiseEvent MouseEnter(Me, New EventArgs())
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _LeaveEvent()
        Try
            RaiseEvent MouseLeave(Me, New EventArgs())
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    ''' <summary>
    ''' エラーをカレントディレクトリのログファイルに追記する。書けなくても呼び出し元へは返さない。
    ''' </summary>
    Private Sub _LogOut(ByVal ex As Exception)
        Try
            ' The relative file name is resolved against the process's current directory. Each
            ' entry is the time to the second, then the full exception text, then a line break.
            IO.File.AppendAllText("TalriTro.log", Now.ToString("yyyy/MM/dd HH:mm:ss") & " " & ex.ToString & vbCrLf)
        Catch
        End Try
    End Sub

    Private Sub Me_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles _
        _FLP.MouseEnter, _LD_D.MouseEnter, _LD_Gen.MouseEnter, _LD_M.MouseEnter, _LD_Sep1.MouseEnter, _
        _LD_Sep2.MouseEnter, _LD_Y.MouseEnter, _LD_Yobi.MouseEnter, _LT_AM.MouseEnter, _LT_H.MouseEnter, _
        _LT_M.MouseEnter, _LT_Plus.MouseEnter, _LT_S.MouseEnter, _LT_Sep1.MouseEnter, _LT_Sep2.MouseEnter
        Try
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
    Private Sub Me_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles _
        _FLP.MouseLeave, _LD_D.MouseLeave, _LD_Gen.MouseLeave, _LD_M.MouseLeave, _LD_Sep1.MouseLeave, _
        _LD_Sep2.MouseLeave, _LD_Y.MouseLeave, _LD_Yobi.MouseLeave, _LT_AM.MouseLeave, _LT_H.MouseLeave, _
        _LT_M.MouseLeave, _LT_Plus.MouseLeave, _LT_S.MouseLeave, _LT_Sep1.MouseLeave, _LT_Sep2.MouseLeave
        Try
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ValueChanged is raised every time focus leaves the control, whether or not a field was
    ''' edited.
    ''' </summary>
    Private Sub Me_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Leave
        Try
            _VCEvent()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    '選択されたときの処理
    Private Sub _MCal_DateSelected(ByVal sender As Object, ByVal e As EventArgs)
        Try
            _CurDt = CType(sender, _ToolStripCalendar).SelectionStart
            _SetVal()
            CType(sender, _ToolStripCalendar).MonthCalendar.Hide()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

End Class
