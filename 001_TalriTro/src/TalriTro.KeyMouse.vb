' Turns key presses, mouse-wheel turns and mouse movement from the shared _Hook into edits of a
' date/time control made of labels for era, year, month, day, hour, minute, second, day shift and
' AM/PM. Mouse movement decides whether the control is live: entering its screen rectangle sets
' _AlwWork and the hook's AllowWheel, and leaving clears them, so key and wheel events act only
' while the pointer is over the control. Up/Down and the wheel change _CurDt by one unit of the
' label in _CurCtrl, or cycle the era, day-shift or AM/PM label. Letter keys jump straight to an
' era. Every edit ends in _SetVal and/or _ValChg, and era changes into or out of 西 also call
' _Resize, tracked through _PrvGen.
Partial Public Class TalriTro
    Inherits System.Windows.Forms.UserControl

#Region "内部変数"
    ''' <summary>
    ''' Compared with _CurGen after each era change, so _Resize runs only when the era moves into or
    ''' out of 西, and then updated to the new era.
    ''' </summary>
    Private _PrvGen As String   'カレントコントロールの内容が西暦の時、前の年を保存する
    ''' <summary>
    ''' Set and cleared only by _Hook_MouseMove; the key and wheel handlers exit at once while it is
    ''' False.
    ''' </summary>
    Private _AlwWork As Boolean 'コントロールによらず監視を行う
    ''' <summary>
    ''' Remembers whether the pointer was inside on the previous move event, so enter and leave work
    ''' runs once per crossing rather than on every move.
    ''' </summary>
    Private _OnMe As Boolean    '監視対象のコントロール上にマウスがある
    ''' <summary>
    ''' Rebuilt on every move event in screen coordinates, so a moved or resized control is measured
    ''' afresh each time.
    ''' </summary>
    Private _MeRect As Rectangle  'コントロールの現在位置と大きさ
#End Region

#Region "共有イベント処理（キー・マウス）"
    'キー
    Private Sub _Hook_KeyUp(ByVal sender As Object, ByVal e As MyHookEventArgs) Handles _Hook.KeyUp
        Try
            ' Hook events do not depend on keyboard focus, so this check keeps the control from
            ' reacting unless its name matches _MeName and the pointer is over it.
            If Me.Name <> _MeName OrElse _AlwWork = False Then Exit Sub
            Select Case e.vkCode
                Case Keys.Enter
                    ' Enter changes no value; it only raises the change event.
                    _VCEvent()
                Case Keys.Right
                    '右へ
                    If _CurCtrl IsNot Nothing Then
                        ' Right and Left only shift the index; _CurPosChg applies the new
                        ' position, and nothing happens when no label is selected.
                        _CurPos += 1
                        _CurPosChg()
                    End If
                Case Keys.Left
                    '左へ
                    If _CurCtrl IsNot Nothing Then
                        _CurPos -= 1
                        _CurPosChg()
                    End If
                Case Keys.Up
                    'プラス
                    If _CurCtrl IsNot Nothing Then
                        Select Case _CurCtrl.Name
                            Case "_LD_Y"
                                ' DateAdd keeps the result a valid date: adding a month to 31
                                ' January gives the last day of February, not an error.
                                _CurDt = DateAdd(DateInterval.Year, 1.0#, _CurDt)
                            Case "_LD_M"
                                _CurDt = DateAdd(DateInterval.Month, 1.0#, _CurDt)
                            Case "_LD_D"
                                _CurDt = DateAdd(DateInterval.Day, 1.0#, _CurDt)
                            Case "_LT_H"
                                _CurDt = DateAdd(DateInterval.Hour, 1.0#, _CurDt)
                            Case "_LT_M"
                                _CurDt = DateAdd(DateInterval.Minute, 1.0#, _CurDt)
                            Case "_LT_S"
                                _CurDt = DateAdd(DateInterval.Second, 1.0#, _CurDt)
                            Case "_LD_Gen"
                                ' Up walks the eras forward, 明→大→昭→平→令→西 and back to 明; any other
                                ' value, such as the empty era set by N, matches no case and stays
                                ' as it is.
                                Select Case _CurGen
                                    Case "明"
                                        _CurGen = "大"
                                    Case "大"
                                        _CurGen = "昭"
                                    Case "昭"
                                        _CurGen = "平"
                                    Case "平"
                                        _CurGen = "令"
                                    Case "令"
                                        _CurGen = "西"
                                    Case "西"
                                        _CurGen = "明"
                                End Select
                                _LD_Gen.Text = _CurGen
                                ' Picking 西, 平 or 令 resets the date to today, as the letter
                                ' keys and the wheel do. Every other era resets it to _NullDate.
                                If _CurGen = "西" OrElse _CurGen = "平" OrElse _CurGen = "令" Then
                                    _CurDt = Today
                                Else
                                    _CurDt = _NullDate
                                End If
                                ' AndAlso binds tighter than OrElse, so this is true only when
                                ' exactly one of the new and old eras is 西: 令→西 or 西→明 resizes,
                                ' 平→令 does not.
                                If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then
                                    _Resize()
                                End If
                                _PrvGen = _CurGen
                            Case "_LT_Plus"
                                ' The day-shift label cycles -, +, ･ and sets _CurDt to the day
                                ' after, the same day as, or the day before _BaseDt, so edits made
                                ' to _CurDt are replaced.
                                If _LT_Plus.Text = "-" Then
                                    _LT_Plus.Text = "+"
                                    _CurDt = DateAdd(DateInterval.Day, 1.0#, _BaseDt)
                                ElseIf _LT_Plus.Text = "+" Then
                                    _LT_Plus.Text = "･"
                                    _CurDt = _BaseDt
                                Else
                                    _LT_Plus.Text = "-"
                                    _CurDt = DateAdd(DateInterval.Day, -1.0#, _BaseDt)
                                End If
                            Case "_LT_AM"
                                ' Hours move by 12 only when on the wrong side of noon: 14:00
                                ' switched to AM becomes 02:00, while 09:00 switched to AM is left
                                ' alone.
                                If _LT_AM.Text = "PM" Then
                                    _LT_AM.Text = "AM"
                                    If _CurDt.Hour >= 12 Then _CurDt = DateAdd(DateInterval.Hour, -12.0#, _CurDt)
                                Else
                                    _LT_AM.Text = "PM"
                                    If _CurDt.Hour < 12 Then _CurDt = DateAdd(DateInterval.Hour, 12.0#, _CurDt)
                                End If
                        End Select
                        ' Every Up edit ends by calling _SetVal and then raising the change event
                        ' through _VCEvent.
                        _SetVal()
                        _VCEvent()
                    End If
                Case Keys.Down
                    'マイナス
                    If _CurCtrl IsNot Nothing Then
                        Select Case _CurCtrl.Name
                            Case "_LD_Y"
                                _CurDt = DateAdd(DateInterval.Year, -1.0#, _CurDt)
                            Case "_LD_M"
                                _CurDt = DateAdd(DateInterval.Month, -1.0#, _CurDt)
                            Case "_LD_D"
                                _CurDt = DateAdd(DateInterval.Day, -1.0#, _CurDt)
                            Case "_LT_H"
                                _CurDt = DateAdd(DateInterval.Hour, -1.0#, _CurDt)
                            Case "_LT_M"
                                _CurDt = DateAdd(DateInterval.Minute, -1.0#, _CurDt)
                            Case "_LT_S"
                                _CurDt = DateAdd(DateInterval.Second, -1.0#, _CurDt)
                            Case "_LD_Gen"
                                ' Down walks the same eras in reverse, with 明 wrapping round to 西.
                                Select Case _CurGen
                                    Case "明"
                                        _CurGen = "西"
                                    Case "大"
                                        _CurGen = "明"
                                    Case "昭"
                                        _CurGen = "大"
                                    Case "平"
                                        _CurGen = "昭"
                                    Case "令"
                                        _CurGen = "平"
                                    Case "西"
                                        _CurGen = "令"
                                End Select
                                _LD_Gen.Text = _CurGen
                                ' Same date reset and resize rule as the Up branch, applied after
                                ' the era has stepped backwards.
                                If _CurGen = "西" OrElse _CurGen = "平" OrElse _CurGen = "令" Then
                                    _CurDt = Today
                                Else
                                    _CurDt = _NullDate
                                End If
                                If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then
                                    _Resize()
                                End If
                                _PrvGen = _CurGen
                            Case "_LT_Plus"
                                ' The day-shift cycle here runs in the same order as for Up, not
                                ' in reverse.
                                If _LT_Plus.Text = "-" Then
                                    _LT_Plus.Text = "+"
                                    _CurDt = DateAdd(DateInterval.Day, 1.0#, _BaseDt)
                                ElseIf _LT_Plus.Text = "+" Then
                                    _LT_Plus.Text = "･"
                                    _CurDt = _BaseDt
                                Else
                                    _LT_Plus.Text = "-"
                                    _CurDt = DateAdd(DateInterval.Day, -1.0#, _BaseDt)
                                End If
                            Case "_LT_AM"
                                ' The AM/PM toggle is its own inverse, so Down does the same as
                                ' Up.
                                If _LT_AM.Text = "PM" Then
                                    _LT_AM.Text = "AM"
                                    If _CurDt.Hour >= 12 Then _CurDt = DateAdd(DateInterval.Hour, -12.0#, _CurDt)
                                Else
                                    _LT_AM.Text = "PM"
                                    If _CurDt.Hour < 12 Then _CurDt = DateAdd(DateInterval.Hour, 12.0#, _CurDt)
                                End If
                        End Select
                        _SetVal()
                        _VCEvent()
                    End If
                ' Letter keys set an era even when no label is selected; _CurCtrlChg moves the
                ' selection onto the era label before _ValChg writes the era into it.
                Case Keys.M
                    _CurGen = "明"
                    ' The 明, 大 and 昭 keys clear the date to _NullDate, while 平, 令 and 西 set
                    ' today's date.
                    _CurDt = _NullDate
                    _CurCtrlChg(_LD_Gen)
                    _ValChg(_CurCtrl, _CurGen)
                    If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then
                        _Resize()
                    End If
                    _PrvGen = _CurGen
                Case Keys.T
                    _CurGen = "大"
                    _CurDt = _NullDate
                    _CurCtrlChg(_LD_Gen)
                    _ValChg(_CurCtrl, _CurGen)
                    If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then
                        _Resize()
                    End If
                    _PrvGen = _CurGen
                Case Keys.S
                    _CurGen = "昭"
                    _CurDt = _NullDate
                    _CurCtrlChg(_LD_Gen)
                    _ValChg(_CurCtrl, _CurGen)
                    If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then
                        _Resize()
                    End If
                    _PrvGen = _CurGen
                Case Keys.H
                    _CurGen = "平"
                    _CurDt = Today
                    _CurCtrlChg(_LD_Gen)
                    _ValChg(_CurCtrl, _CurGen)
                    If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then
                        _Resize()
                    End If
                    _PrvGen = _CurGen
                Case Keys.R
                    _CurGen = "令"
                    _CurDt = Today
                    _CurCtrlChg(_LD_Gen)
                    _ValChg(_CurCtrl, _CurGen)
                    If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then
                        _Resize()
                    End If
                    _PrvGen = _CurGen
                Case Keys.G
                    _CurGen = "西"
                    _CurDt = Today
                    _CurCtrlChg(_LD_Gen)
                    _ValChg(_CurCtrl, _CurGen)
                    If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then
                        _Resize()
                    End If
                    _PrvGen = _CurGen
                Case Keys.N
                    ' N sets an empty era and the null date; the resize check fires only when the
                    ' previous era was 西.
                    _CurGen = ""
                    _CurDt = _NullDate
                    _CurCtrlChg(_LD_Gen)
                    _ValChg(_CurCtrl, _CurGen)
                    If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then
                        _Resize()
                    End If
                    _PrvGen = _CurGen
            End Select
        Catch ex As Exception
            ' Errors are logged and swallowed so one bad event does not stop later hook events
            ' from being handled.
            _LogOut(ex)
        End Try
    End Sub
    'マウスホール
    Private Sub _Hook_MouseWheel(ByVal sender As Object, ByVal e As MyHookEventArgs) Handles _Hook.MouseWheel
        Dim sign As Integer
        Try
            ' The wheel acts on the label under the pointer, not the one last clicked, so _CurCtrl
            ' is refreshed from the pointer position before the checks.
            _GetCurCtrl(e.point)
            If _CurCtrl Is Nothing OrElse Me.Name <> _MeName OrElse _AlwWork = False Then Exit Sub
            ' A delta of zero counts as a downward turn, so each wheel event moves the value by
            ' exactly one unit whatever its size.
            If e.delta > 0 Then
                sign = 1
            Else
                sign = -1
            End If
            Select Case _CurCtrl.Name
                Case "_LD_Y"
                    ' The wheel changes one unit per event, as the arrow keys do, but with the
                    ' direction taken from sign.
                    _CurDt = DateAdd(DateInterval.Year, sign, _CurDt)
                Case "_LD_M"
                    _CurDt = DateAdd(DateInterval.Month, sign, _CurDt)
                Case "_LD_D"
                    _CurDt = DateAdd(DateInterval.Day, sign, _CurDt)
                Case "_LT_H"
                    _CurDt = DateAdd(DateInterval.Hour, sign, _CurDt)
                Case "_LT_M"
                    _CurDt = DateAdd(DateInterval.Minute, sign, _CurDt)
                Case "_LT_S"
                    _CurDt = DateAdd(DateInterval.Second, sign, _CurDt)
                Case "_LD_Gen"
                    ' Upward turns use the same forward era cycle as the Up key, downward turns
                    ' the reverse cycle.
                    If e.delta > 0 Then
                        Select Case _CurGen
                            Case "明"
                                _CurGen = "大"
                            Case "大"
                                _CurGen = "昭"
                            Case "昭"
                                _CurGen = "平"
                            Case "平"
                                _CurGen = "令"
                            Case "令"
                                _CurGen = "西"
                            Case "西"
                                _CurGen = "明"
                        End Select
                    Else
                        Select Case _CurGen
                            Case "明"
                                _CurGen = "西"
                            Case "大"
                                _CurGen = "明"
                            Case "昭"
                                _CurGen = "大"
                            Case "平"
                                _CurGen = "昭"
                            Case "令"
                                _CurGen = "平"
                            Case "西"
                                _CurGen = "令"
                        End Select
                    End If
                    _LD_Gen.Text = _CurGen
                    ' As with the arrow keys, 令 gets today's date, here only when today is on or
                    ' after the date written here.
                    If _CurGen = "西" OrElse (Today >= DateValue("2019/05/01") AndAlso _CurGen = "令") OrElse _CurGen = "平" Then
                        _CurDt = Today
                    Else
                        _CurDt = _NullDate
                    End If
                    If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then
                        _Resize()
                    End If
                    _PrvGen = _CurGen
                Case "_LT_Plus"
                    ' The wheel cycles the day-shift label in one direction, whichever way it
                    ' turns.
                    If _LT_Plus.Text = "-" Then
                        _LT_Plus.Text = "+"
                        _CurDt = DateAdd(DateInterval.Day, 1.0#, _BaseDt)
                    ElseIf _LT_Plus.Text = "+" Then
                        _LT_Plus.Text = "･"
                        _CurDt = _BaseDt
                    Else
                        _LT_Plus.Text = "-"
                        _CurDt = DateAdd(DateInterval.Day, -1.0#, _BaseDt)
                    End If
                Case "_LT_AM"
                    ' The label itself is turned by _ValChg below.
                    If _LT_AM.Text = "PM" Then
                        ' The hour moves before _ValChg flips the AM/PM label, so the test reads
                        ' the label's old text.
                        If _CurDt.Hour >= 12 Then _CurDt = DateAdd(DateInterval.Hour, -12.0#, _CurDt)
                    Else
                        If _CurDt.Hour < 12 Then _CurDt = DateAdd(DateInterval.Hour, 12.0#, _CurDt)
                    End If
            End Select
            ' Unlike the key path, the wheel writes the label through _ValChg and stores the value
            ' through _SetVal, but it never raises _VCEvent.
            _ValChg(_CurCtrl, _CurGen)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
    'マウスホバー
    Private Sub _Hook_MouseMove(ByVal sender As Object, ByVal e As MyHookEventArgs) Handles _Hook.MouseMove
        Try
            ' The hook can still raise events after the control has been disposed, and
            ' RectangleToScreen would then fail.
            If Me.IsDisposed Then Exit Sub
            'コントロール上にマウスがあるかチェック
            _MeRect = RectangleToScreen(New Rectangle(0, 0, Me.Width, Me.Height))
            If _MeRect.Contains(e.point) Then
                If _OnMe = False Then
                    _OnMe = True
                    _AlwWork = True
                    ' Turning AllowWheel on and off with the pointer position lets wheel events
                    ' reach the control only while the pointer is over it.
                    _Hook.AllowWheel = True
                    _EnterEvent()
                End If
            Else
                If _OnMe = True Then
                    _OnMe = False
                    _AlwWork = False
                    _Hook.AllowWheel = False
                    ' Leaving clears _AlwWork first, so key presses made after the pointer has
                    ' left are ignored even before _LeaveEvent has run.
                    _LeaveEvent()
                End If
            End If
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    'マウスクリック
    Private Sub _LD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _LD_Gen.MouseDown, _LD_D.MouseDown, _LD_M.MouseDown, _LD_Y.MouseDown, _LT_AM.MouseDown, _LT_S.MouseDown, _LT_M.MouseDown, _LT_H.MouseDown, _LT_Plus.MouseDown
        Try
            ' Clicking any of the labels makes it the current control for later arrow-key edits;
            ' the cast assumes every handled sender is a Label, and any failure is only logged.
            _CurCtrlChg(DirectCast(sender, Label))
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub
#End Region

End Class
