' Handles the TalriTro control's context menus and menu-item clicks, editing its date and time
' through shared fields. An opening handler stores the label the menu was opened over in _CurCtrl
' and sets which number items are visible for that label; the number items and the ±1/±10 items
' then rewrite that label's text. Other items assign _CurDt directly from Today, _NullDate,
' _BaseDt or a DateAdd offset. Handlers that change label text or _LD_Gen call _MakeDate before
' _SetVal, while handlers that set _CurDt directly call only _SetVal. Every handler wraps its body
' in Try and passes any exception to _LogOut, so any assignments made before the failure stay in
' place.
Imports System.ComponentModel

Partial Public Class TalriTro
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Handler shapes with the standard sender and EventArgs signature.
    ''' </summary>
    Delegate Sub MouseEnterEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Delegate Sub MouseLeaveEventHandler(ByVal sender As Object, ByVal e As EventArgs)
    Delegate Sub ValueChangedEventHandler(ByVal sender As Object, ByVal e As EventArgs)

#Region "Context Menus"

    ''' <summary>
    ''' Sets _CurCtrl to the label this menu was opened over and trims the day-menu items to what
    ''' that label accepts.
    ''' </summary>
    Private Sub _CMS_Day_Opening(sender As Object, e As CancelEventArgs) Handles _CMS_Day.Opening
        Try
            ' If SourceControl is not a Label, CType throws, the exception is logged, and _CurCtrl
            ' keeps its previous value; if it is Nothing, _CurCtrl becomes Nothing and later
            ' number clicks exit early.
            _CurCtrl = CType(_CMS_Day.SourceControl, Label)
            _CurCtrlChg(_CurCtrl)

            ' Every item is reset to visible first, because Visible persists between openings and
            ' hiding left over from a different label would otherwise carry into this one.
            _MI_D_00P.Visible = True
            _MI_D_10P.Visible = True
            _MI_D_20P.Visible = True
            _MI_D_30P.Visible = True
            _MI_D_01.Visible = True
            _MI_D_02.Visible = True
            _MI_D_03.Visible = True
            _MI_D_04.Visible = True
            _MI_D_05.Visible = True
            _MI_D_06.Visible = True
            _MI_D_07.Visible = True
            _MI_D_08.Visible = True
            _MI_D_09.Visible = True
            _MI_D_10.Visible = True
            _MI_D_11.Visible = True
            _MI_D_12.Visible = True
            _MI_D_13.Visible = True
            _MI_D_14.Visible = True
            _MI_D_15.Visible = True
            _MI_D_16.Visible = True
            _MI_D_17.Visible = True
            _MI_D_18.Visible = True
            _MI_D_19.Visible = True
            _MI_D_20.Visible = True
            _MI_D_21.Visible = True
            _MI_D_22.Visible = True
            _MI_D_23.Visible = True
            _MI_D_24.Visible = True
            _MI_D_25.Visible = True
            _MI_D_26.Visible = True
            _MI_D_27.Visible = True
            _MI_D_28.Visible = True
            _MI_D_29.Visible = True
            _MI_D_30.Visible = True
            _MI_D_31.Visible = True

            ' The three checks below are independent; a label that matches none of them sees every
            ' item.
            If _CurCtrl Is _LD_Y Then
                _MI_D_00P.Visible = False
                _MI_D_10P.Visible = False
                _MI_D_20P.Visible = False
                _MI_D_30P.Visible = False
            End If
            ' For _LD_M the 20P and 30P items and 13 through 19 are hidden, while 20 through 31
            ' stay visible.
            If _CurCtrl Is _LD_M Then
                _MI_D_20P.Visible = False
                _MI_D_30P.Visible = False
                _MI_D_13.Visible = False
                _MI_D_14.Visible = False
                _MI_D_15.Visible = False
                _MI_D_16.Visible = False
                _MI_D_17.Visible = False
                _MI_D_18.Visible = False
                _MI_D_19.Visible = False
            End If
            ' The check compares month text as a string, so it matches only the exact text "02";
            ' with that month the day menu loses only the 30P item.
            If _CurCtrl Is _LD_D AndAlso _LD_M.Text = "02" Then
                _MI_D_30P.Visible = False
            End If
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the day menu: record the source label in _CurCtrl, make all time items
    ''' visible, then hide the ones _LT_H does not take.
    ''' </summary>
    Private Sub _CMS_Time_Opening(sender As Object, e As CancelEventArgs) Handles _CMS_Time.Opening
        Try
            _CurCtrl = CType(_CMS_Time.SourceControl, Label)
            _CurCtrlChg(_CurCtrl)

            _MI_T_00P.Visible = True
            _MI_T_10P.Visible = True
            _MI_T_20P.Visible = True
            _MI_T_30P.Visible = True
            _MI_T_40P.Visible = True
            _MI_T_50P.Visible = True
            _MI_T_00.Visible = True
            _MI_T_01.Visible = True
            _MI_T_02.Visible = True
            _MI_T_03.Visible = True
            _MI_T_04.Visible = True
            _MI_T_05.Visible = True
            _MI_T_06.Visible = True
            _MI_T_07.Visible = True
            _MI_T_08.Visible = True
            _MI_T_09.Visible = True
            _MI_T_10.Visible = True
            _MI_T_11.Visible = True
            _MI_T_12.Visible = True
            _MI_T_13.Visible = True
            _MI_T_14.Visible = True
            _MI_T_15.Visible = True
            _MI_T_16.Visible = True
            _MI_T_17.Visible = True
            _MI_T_18.Visible = True
            _MI_T_19.Visible = True
            _MI_T_20.Visible = True
            _MI_T_21.Visible = True
            _MI_T_22.Visible = True
            _MI_T_23.Visible = True
            _MI_T_24.Visible = True
            _MI_T_25.Visible = True
            _MI_T_26.Visible = True
            _MI_T_27.Visible = True
            _MI_T_28.Visible = True
            _MI_T_29.Visible = True
            _MI_T_30.Visible = True
            _MI_T_31.Visible = True
            _MI_T_32.Visible = True
            _MI_T_33.Visible = True
            _MI_T_34.Visible = True
            _MI_T_35.Visible = True
            _MI_T_36.Visible = True
            _MI_T_37.Visible = True
            _MI_T_38.Visible = True
            _MI_T_39.Visible = True
            _MI_T_40.Visible = True
            _MI_T_41.Visible = True
            _MI_T_42.Visible = True
            _MI_T_43.Visible = True
            _MI_T_44.Visible = True
            _MI_T_45.Visible = True
            _MI_T_46.Visible = True
            _MI_T_47.Visible = True
            _MI_T_48.Visible = True
            _MI_T_49.Visible = True
            _MI_T_50.Visible = True
            _MI_T_51.Visible = True
            _MI_T_52.Visible = True
            _MI_T_53.Visible = True
            _MI_T_54.Visible = True
            _MI_T_55.Visible = True
            _MI_T_56.Visible = True
            _MI_T_57.Visible = True
            _MI_T_58.Visible = True
            _MI_T_59.Visible = True

            ' For _LT_H the 30P, 40P and 50P items and 24 through 29 are hidden; 30 through 59
            ' stay visible, and other time labels see every item.
            If _CurCtrl Is _LT_H Then
                _MI_T_30P.Visible = False
                _MI_T_40P.Visible = False
                _MI_T_50P.Visible = False

                _MI_T_24.Visible = False
                _MI_T_25.Visible = False
                _MI_T_26.Visible = False
                _MI_T_27.Visible = False
                _MI_T_28.Visible = False
                _MI_T_29.Visible = False
            End If
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The item list is cleared and a new calendar item is added on every opening. Only one
    ''' calendar item is ever present, and it carries the only DateSelected handler; the one
    ''' before it is disposed with its calendar.
    ''' </summary>
    Private Sub _CMS_Cal_Opening(sender As Object, e As CancelEventArgs) Handles _CMS_Cal.Opening
        Try
            ' The old item is disposed before Clear because Clear only removes items from the
            ' collection.
            If _CMS_Cal.Items.Count > 0 Then _CMS_Cal.Items(0).Dispose()
            _CMS_Cal.Items.Clear()
            Dim TSCal As New _ToolStripCalendar
            ' The handler is attached before the item is added, so the calendar can raise
            ' DateSelected from its first appearance.
            AddHandler TSCal.DateSelected, AddressOf _MCal_DateSelected
            _CMS_Cal.Items.Add(TSCal)
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets _LD_Gen to "西" and moves _CurDt to Today; the other _LD_Gen items below follow the same
    ''' order of steps with their own text and starting date.
    ''' </summary>
    Private Sub _MI_G_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_G.Click
        Try
            _LD_Gen.Text = "西"
            _CurGen = _LD_Gen.Text
            _CurDt = Today
            ' AndAlso binds tighter than OrElse, so this is true when exactly one of _CurGen and
            ' _PrvGen is "西": going from "昭" to "西" resizes, going from "昭" to "平" does not.
            If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then _Resize()
            ' _PrvGen must be updated only after the comparison above; updating it first would
            ' make the two values equal and suppress every resize.
            _PrvGen = _CurGen
            ' _MakeDate runs after _LD_Gen and _CurDt are set, so it works from the new text, and
            ' _SetVal follows it.
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_M.Click
        Try
            _LD_Gen.Text = "明"
            _CurGen = _LD_Gen.Text
            ' This item and the two following it always start from _NullDate rather than today.
            _CurDt = _NullDate
            If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then _Resize()
            _PrvGen = _CurGen
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_T.Click
        Try
            _LD_Gen.Text = "大"
            _CurGen = _LD_Gen.Text
            _CurDt = _NullDate
            If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then _Resize()
            _PrvGen = _CurGen
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_S_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_S.Click
        Try
            _LD_Gen.Text = "昭"
            _CurGen = _LD_Gen.Text
            _CurDt = _NullDate
            If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then _Resize()
            _PrvGen = _CurGen
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_H_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_H.Click
        Try
            _LD_Gen.Text = "平"
            _CurGen = _LD_Gen.Text
            ' Before the fixed cutoff date this item starts from Today, and from the cutoff onward
            ' it starts from _NullDate.
            If Today >= DateValue("2019/05/01") Then
                _CurDt = _NullDate
            Else
                _CurDt = Today
            End If
            If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then _Resize()
            _PrvGen = _CurGen
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_R_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_R.Click
        Try
            _LD_Gen.Text = "令"
            _CurGen = _LD_Gen.Text
            ' The reverse of the "平" test, so on any given day exactly one of _MI_H and _MI_R
            ' starts from Today.
            If Today >= DateValue("2019/05/01") Then
                _CurDt = Today
            Else
                _CurDt = _NullDate
            End If
            If _CurGen = "西" AndAlso _PrvGen <> "西" OrElse _CurGen <> "西" AndAlso _PrvGen = "西" Then _Resize()
            _PrvGen = _CurGen
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Null_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Null.Click
        Try
            ' The label texts are zeroed before _MakeDate so that it reads the cleared values
            ' along with _NullDate.
            _CurDt = _NullDate
            _LD_Y.Text = "0000"
            _LD_M.Text = "00"
            _LD_D.Text = "00"
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

#End Region

#Region "Calendar MenuItem"

    ''' <summary>
    ''' Today carries a midnight time, so any time already in _CurDt is replaced by 00:00:00.
    ''' </summary>
    Private Sub _MI_Today_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Today.Click
        Try
            _CurDt = Today
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    ''' <summary>
    ''' CV items offset from the current _CurDt and TD items offset from Today; all of them set
    ''' _CurDt directly and call only _SetVal. A result outside the DateTime range throws inside
    ''' DateAdd and is logged, leaving _CurDt unchanged.
    ''' </summary>
    Private Sub _MI_Add_1D_CV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Add_1D_CV.Click
        Try
            _CurDt = DateAdd(DateInterval.Day, 1, _CurDt)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Add_1D_TD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Add_1D_TD.Click
        Try
            ' Because the base is Today, the result always has a midnight time, for example
            ' tomorrow at 00:00:00.
            _CurDt = DateAdd(DateInterval.Day, 1, Today)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Add_1W_CV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Add_1W_CV.Click
        Try
            _CurDt = DateAdd(DateInterval.Day, 7, _CurDt)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Add_1W_TD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Add_1W_TD.Click
        Try
            _CurDt = DateAdd(DateInterval.Day, 7, Today)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Add_1M_CV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Add_1M_CV.Click
        Try
            ' DateAdd by month clamps to the last day of the target month: January 31 plus one
            ' month gives February 28, or February 29 in a leap year.
            _CurDt = DateAdd(DateInterval.Month, 1, _CurDt)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Add_1M_TD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Add_1M_TD.Click
        Try
            _CurDt = DateAdd(DateInterval.Month, 1, Today)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Sub_1D_CV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Sub_1D_CV.Click
        Try
            _CurDt = DateAdd(DateInterval.Day, -1, _CurDt)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Sub_1D_TD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Sub_1D_TD.Click
        Try
            _CurDt = DateAdd(DateInterval.Day, -1, Today)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Sub_1W_CV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Sub_1W_CV.Click
        Try
            _CurDt = DateAdd(DateInterval.Day, -7, _CurDt)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Sub_1W_TD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Sub_1W_TD.Click
        Try
            _CurDt = DateAdd(DateInterval.Day, -7, Today)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Sub_1M_CV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Sub_1M_CV.Click
        Try
            ' Month subtraction clamps the same way: March 31 minus one month gives the last day
            ' of February.
            _CurDt = DateAdd(DateInterval.Month, -1, _CurDt)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Sub_1M_TD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Sub_1M_TD.Click
        Try
            _CurDt = DateAdd(DateInterval.Month, -1, Today)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

#End Region

#Region "Value"

    ''' <summary>
    ''' One handler serves the numbered D items 01 to 31 and the T items 00 to 59, and writes the
    ''' number from the clicked item's name into _CurCtrl.
    ''' </summary>
    Private Sub _MI_Num_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_D_01.Click, _MI_D_02.Click, _MI_D_03.Click, _MI_D_04.Click, _MI_D_05.Click, _MI_D_06.Click, _MI_D_07.Click, _MI_D_08.Click, _MI_D_09.Click, _MI_D_10.Click, _MI_D_11.Click, _MI_D_12.Click, _MI_D_13.Click, _MI_D_14.Click, _MI_D_15.Click, _MI_D_16.Click, _MI_D_17.Click, _MI_D_18.Click, _MI_D_19.Click, _MI_D_20.Click, _MI_D_21.Click, _MI_D_22.Click, _MI_D_23.Click, _MI_D_24.Click, _MI_D_25.Click, _MI_D_26.Click, _MI_D_27.Click, _MI_D_28.Click, _MI_D_29.Click, _MI_D_30.Click, _MI_D_31.Click, _MI_T_00.Click, _MI_T_01.Click, _MI_T_02.Click, _MI_T_03.Click, _MI_T_04.Click, _MI_T_05.Click, _MI_T_06.Click, _MI_T_07.Click, _MI_T_08.Click, _MI_T_09.Click, _MI_T_10.Click, _MI_T_11.Click, _MI_T_12.Click, _MI_T_13.Click, _MI_T_14.Click, _MI_T_15.Click, _MI_T_16.Click, _MI_T_17.Click, _MI_T_18.Click, _MI_T_19.Click, _MI_T_20.Click, _MI_T_21.Click, _MI_T_22.Click, _MI_T_23.Click, _MI_T_24.Click, _MI_T_25.Click, _MI_T_26.Click, _MI_T_27.Click, _MI_T_28.Click, _MI_T_29.Click, _MI_T_30.Click, _MI_T_31.Click, _MI_T_32.Click, _MI_T_33.Click, _MI_T_34.Click, _MI_T_35.Click, _MI_T_36.Click, _MI_T_37.Click, _MI_T_38.Click, _MI_T_39.Click, _MI_T_40.Click, _MI_T_41.Click, _MI_T_42.Click, _MI_T_43.Click, _MI_T_44.Click, _MI_T_45.Click, _MI_T_46.Click, _MI_T_47.Click, _MI_T_48.Click, _MI_T_49.Click, _MI_T_50.Click, _MI_T_51.Click, _MI_T_52.Click, _MI_T_53.Click, _MI_T_54.Click, _MI_T_55.Click, _MI_T_56.Click, _MI_T_57.Click, _MI_T_58.Click, _MI_T_59.Click
        Try
            ' _CurCtrl is Nothing until an opening handler has set it, so clicks before that
            ' change nothing.
            If _CurCtrl Is Nothing Then Exit Sub
            ' "_MI_D_" and "_MI_T_" are six characters long, so Substring(6) gives the two-digit
            ' suffix: "_MI_T_42" yields "42" and "_MI_D_05" yields "05".
            _CurCtrl.Text = DirectCast(sender, ToolStripMenuItem).Name.Substring(6)
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

#End Region

#Region "Next Prev"

    ''' <summary>
    ''' _BaseDt is never changed in these handlers, so repeated Next clicks always give _BaseDt plus
    ''' one day rather than adding another day on each click.
    ''' </summary>
    Private Sub _MI_Next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Next.Click
        Try
            _LT_Plus.Text = "+"
            _CurDt = DateAdd(DateInterval.Day, 1, _BaseDt)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_SelDt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_SelDt.Click
        Try
            ' _LT_Plus shows "+", "･" or "-" to match the offset chosen from _BaseDt.
            _LT_Plus.Text = "･"
            _CurDt = _BaseDt
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Prev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Prev.Click
        Try
            _LT_Plus.Text = "-"
            _CurDt = DateAdd(DateInterval.Day, -1, _BaseDt)
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Acts only when _LT_AM currently reads "PM"; clicking it while already "AM" leaves _CurDt
    ''' alone, but _MakeDate and _SetVal still run.
    ''' </summary>
    Private Sub _MI_AM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_AM.Click
        Try
            If _LT_AM.Text = "PM" Then
                _LT_AM.Text = "AM"
                ' The date stays the same: 15:30 becomes 03:30, while an hour already below 12 is
                ' left as it is.
                If _CurDt.Hour >= 12 Then _CurDt = DateAdd(DateInterval.Hour, -12, _CurDt)
            End If
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_PM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_PM.Click
        Try
            If _LT_AM.Text = "AM" Then
                _LT_AM.Text = "PM"
                ' The mirror of the AM case: 09:00 becomes 21:00 on the same day, and hours of 12
                ' or more are left as they are.
                If _CurDt.Hour < 12 Then _CurDt = DateAdd(DateInterval.Hour, 12, _CurDt)
            End If
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Zero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Zero.Click
        Try
            ' All three time labels are set before _MakeDate, so it sees midnight in a single
            ' pass.
            _LT_H.Text = "00"
            _LT_M.Text = "00"
            _LT_S.Text = "00"
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Now_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Now.Click
        Try
            ' In 12-hour mode hours 0 to 11 are shown as they are with "AM", and hours 12 to 23
            ' have 12 subtracted and show "PM": 13 becomes "PM" "01" and 12 becomes "PM" "00".
            If _12H Then
                If Now.Hour < 12 Then
                    _LT_AM.Text = "AM"
                    _LT_H.Text = Now.Hour.ToString("00")
                Else
                    _LT_AM.Text = "PM"
                    _LT_H.Text = (Now.Hour - 12).ToString("00")
                End If
            Else
                ' Outside 12-hour mode _LT_AM is blanked and the 24-hour value is shown.
                _LT_AM.Text = ""
                _LT_H.Text = Now.Hour.ToString("00")
            End If
            _LT_M.Text = Now.Minute.ToString("00")
            _LT_S.Text = Now.Second.ToString("00")
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Add_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Add_1.Click
        Try
            ' "00" is a minimum width, not a range limit: "08" becomes "09", "59" becomes "60" and
            ' "2024" becomes "2025". Any range handling is left to _MakeDate and _SetVal.
            ' Non-numeric text makes CInt throw, and a Nothing _CurCtrl throws too; both are
            ' logged.
            _CurCtrl.Text = (CInt(_CurCtrl.Text) + 1).ToString("00")
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Add_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Add_10.Click
        Try
            _CurCtrl.Text = (CInt(_CurCtrl.Text) + 10).ToString("00")
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Sub_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Sub_1.Click
        Try
            _CurCtrl.Text = (CInt(_CurCtrl.Text) - 1).ToString("00")
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

    Private Sub _MI_Sub_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _MI_Sub_10.Click
        Try
            ' A result below zero keeps its sign and is padded to two digits, so "05" becomes
            ' "-05".
            _CurCtrl.Text = (CInt(_CurCtrl.Text) - 10).ToString("00")
            _MakeDate()
            _SetVal()
        Catch ex As Exception
            _LogOut(ex)
        End Try
    End Sub

End Class
