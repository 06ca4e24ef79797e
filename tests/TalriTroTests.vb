Imports System.IO

Public Class TalriTroTests
    Inherits UiTest

    ''' <summary>
    ''' Each test gets its own control on its own shown form.
    ''' </summary>
    Private ReadOnly t As TalriTro.TalriTro = Place(New TalriTro.TalriTro)
    Private changed As Integer

    Public Sub New()
        ' Counts every ValueChanged, so tests can check how many changes an action raised.
        AddHandler t.ValueChanged, Sub() changed += 1
    End Sub

    Private Function Shown() As String
        ' Only labels still inside the panel appear, so labels taken out by a setting drop out of
        ' this string.
        Return String.Join(" ", From l In t._FLP.Controls.Cast(Of Label)() Select l.Text)
    End Function

    <Fact>
    Public Sub Display()
        t.Value = New Date(2019, 4, 30, 13, 5, 9)
        ' 2019 is year 31 of 平, and 火 is the weekday of 2019-04-30.
        Assert.Equal("平 31 / 04 / 30 火 13 ： 05 ： 09", Shown)
        t.OzEra = "G"
        t.OzYearLength = 2
        t.Oz12H = True
        t.OzEnablePlus = True
        t.OzBaseDate = New Date(2019, 5, 1)
        t.OzEnableSecond = False
        ' G with two digits shows 19; 13:05 becomes PM 01; the mark is - because the value is
        ' before OzBaseDate; the seconds are gone.
        Assert.Equal("西 19 / 04 / 30 火 - PM 01 ： 05", Shown)
        t.OzInputDate = False
        t.OzYearLength = 4
        t.Value = Nothing
        ' With no value, the year and time labels show zeros padded to their lengths.
        Assert.Equal("0000 00 00", String.Join(" ", t._LD_Y.Text, t._LT_H.Text, t._LT_M.Text))
        Assert.False(t._FLP.Controls.Contains(t._LD_Y))
        t.Font = New Font("MS UI Gothic", 20)
        t.BackColor = Color.Yellow
        t.ForeColor = Color.Blue
        ' The font reaches the year label even though it is no longer in the panel.
        Assert.Equal({20.0F, 20.0F}, {t._LT_H.Font.Size, t._LD_Y.Font.Size})
        Assert.Equal(Color.Yellow, t._FLP.BackColor)
        Assert.Equal(Color.Blue, t._LD_Gen.ForeColor)
    End Sub

    <Fact>
    Public Sub EraAndYearFollowTheDate()
        Dim eras As New List(Of String)
        For Each d In {New Date(1912, 7, 29), New Date(1912, 7, 30), New Date(1989, 1, 7), New Date(1989, 1, 8), New Date(2019, 4, 30), New Date(2019, 5, 1)}
            t.Value = d
            eras.Add(t._LD_Gen.Text & t._LD_Y.Text)
        Next
        ' Each pair straddles an era boundary: the first date is the old era's last day and the
        ' second is year 01 of the new era.
        Assert.Equal({"明45", "大01", "昭64", "平01", "平31", "令01"}, eras)
        ' A date rebuilt from the labels past an era's end moves into the next era.
        t.Value = New Date(1989, 1, 7)
        ' Picking day 08 on 1989-01-07 builds a date past 昭's last day.
        Pick(t._LD_D, t._MI_D_08)
        Assert.Equal("平01", t._LD_Gen.Text & t._LD_Y.Text)
        Assert.Equal(New Date(1989, 1, 8), t.Value)
        ' Two-digit Western years are read back in the 2000s.
        t.OzEra = "G"
        t.OzYearLength = 2
        t.Value = New Date(1999, 3, 5)
        Pick(t._LD_D, t._MI_D_06)
        ' The year shown as 99 is read back as 2099, so changing only the day also moves the
        ' century.
        Assert.Equal(New Date(2099, 3, 6), t.Value)
    End Sub

    <Fact>
    Public Sub KeyboardWhileThePointerIsOver()
        t.Value = New Date(2024, 1, 31, 10, 0, 0)
        Click(t._LD_M)
        ' A click selects the part under it, which is drawn bold.
        Assert.True(t._LD_M.Font.Bold)
        KeyUp(Keys.Up)
        ' Up on the month clamps Jan 31 to Feb 29, the end of February in the leap year 2024.
        Assert.Equal(New Date(2024, 2, 29, 10, 0, 0), t.Value)
        KeyUp(Keys.Right)
        KeyUp(Keys.Down)
        Assert.Equal(New Date(2024, 2, 28, 10, 0, 0), t.Value)
        Assert.True(t._LD_D.Font.Bold)
        Assert.False(t._LD_M.Font.Bold)
        KeyUp(Keys.Enter)
        ' Up and Down each raised one change, and Enter raises a third.
        Assert.Equal(3, changed)
        ' S starts 昭和 at its year 0, 1925/01/01, which the mark and the year show as 大 14.
        KeyUp(Keys.S)
        Assert.Equal("大 14 " & New Date(1925, 1, 1), t._LD_Gen.Text & " " & t._LD_Y.Text & " " & t.Value)
        KeyUp(Keys.G)
        Assert.Equal("西 2026", t._LD_Gen.Text & " " & t._LD_Y.Text)
        KeyUp(Keys.N)
        ' N clears the value to 1900-01-01, as the menu's clear item does.
        Assert.Equal(New Date(1900, 1, 1), t.Value)
        PointAt(Nothing)
        KeyUp(Keys.R)
        ' With the pointer off the control, the hook ignores keys, so R changes nothing.
        Assert.Equal(New Date(1900, 1, 1), t.Value)
    End Sub

    <Fact>
    Public Sub UpAndDownOnAmPmTheEraAndTheMark()
        t.Oz12H = True
        t.OzEnablePlus = True
        t.OzBaseDate = New Date(2026, 3, 10)
        t.Value = New Date(2026, 3, 10, 9, 0, 0)
        Click(t._LT_AM)
        KeyUp(Keys.Down)
        Assert.Equal("PM 09", t._LT_AM.Text & " " & t._LT_H.Text)
        ' Down on AM keeps the 09 on the clock and moves the value 12 hours, to 21:00.
        Assert.Equal(21, t.Value.Hour)
        Click(t._LD_Gen)
        KeyUp(Keys.Up)
        ' Up on the era mark steps from 令 to 西, keeping the Western year.
        Assert.Equal("西 2026", t._LD_Gen.Text & " " & t._LD_Y.Text)
        ' 令 from either side gives today, as R and the wheel do.
        KeyUp(Keys.Down)
        Assert.Equal("令 " & Today, t._LD_Gen.Text & " " & t.Value)
        t.Value = New Date(2019, 4, 30)
        KeyUp(Keys.Up)
        Assert.Equal("令 " & Today, t._LD_Gen.Text & " " & t.Value)
        KeyUp(Keys.Up)
        KeyUp(Keys.Up)
        ' Up walks the menu order M T S H R G and wraps from 西 to 明, so two steps from 令 reach 明,
        ' whose year shows 00.
        Assert.Equal("明 00", t._LD_Gen.Text & " " & t._LD_Y.Text)
        Click(t._LT_Plus)
        Dim marks As New List(Of String)
        For i As Integer = 1 To 3
            KeyUp(Keys.Up)
            marks.Add(t._LT_Plus.Text & t.Value.ToString("dd"))
        Next
        ' Up on the mark cycles -, + and ･, setting the date to the day before, the day after, or
        ' the day of OzBaseDate 2026-03-10.
        Assert.Equal({"-09", "+11", "･10"}, marks)
    End Sub

    <Fact>
    Public Sub WheelOverAPart()
        t.Oz12H = True
        t.Value = New Date(2026, 3, 31, 9, 0, 0)
        PointAt(t._LD_M)
        Wheel(-120)
        ' One wheel step down over the month clamps Mar 31 to Feb 28, since 2026 is not a leap
        ' year, and raises one change.
        Assert.Equal(New Date(2026, 2, 28, 9, 0, 0), t.Value)
        Assert.Equal(1, changed)
        PointAt(t._LT_AM)
        Wheel(120)
        Assert.Equal(New Date(2026, 2, 28, 21, 0, 0), t.Value)
        Assert.Equal("PM 09", t._LT_AM.Text & " " & t._LT_H.Text)
    End Sub

    <Fact>
    Public Sub EnterAndLeaveOncePerCrossing()
        Dim log As String = ""
        AddHandler t.MouseEnter, Sub() log &= "E"
        AddHandler t.MouseLeave, Sub() log &= "L"
        PointAt(t._LD_Y)
        PointAt(t._LT_S)
        PointAt(Nothing)
        PointAt(t)
        ' Moving between two labels inside the control raises no extra Enter or Leave; only
        ' crossing its edge does.
        Assert.Equal("ELE", log)
    End Sub

    <Fact>
    Public Sub EraMenu()
        Assert.Equal({"M 明治", "T 大正", "S 昭和", "H 平成", "R 令和", "G 西暦"}, From i In t._CMS_Gen.Items.Cast(Of ToolStripItem)() Select i.Text)
        Pick(t._LD_Gen, t._MI_G)
        Assert.Equal("西 " & Today.ToString("yyyy/MM/dd"), t._LD_Gen.Text & " " & t.Value.ToString("yyyy/MM/dd"))
        Pick(t._LD_Gen, t._MI_R)
        Assert.Equal("令", t._LD_Gen.Text)
        Assert.Equal(Today, t.Value)
    End Sub

    <Fact>
    Public Sub DateMenu()
        t.Value = New Date(2026, 2, 10)
        ' The CV item adds a week to the current value; the TD item at 361 works from today
        ' instead.
        Pick(t._LD_D, t._MI_Add_1W_CV)
        Assert.Equal(New Date(2026, 2, 17), t.Value)
        Pick(t._LD_D, t._MI_Sub_1M_TD)
        Assert.Equal(Today.AddMonths(-1), t.Value)
        Pick(t._LD_D, t._MI_Null)
        Assert.Equal(New Date(1900, 1, 1), t.Value)
        Pick(t._LD_D, t._MI_Today)
        Assert.Equal(Today, t.Value)
        t.Value = New Date(2026, 2, 10)
        Click(t._LD_D, 3)
        ' February 2026 has 28 days, so the day menu hides the 30s group.
        Assert.False(t._MI_D_30P.Available)
        t._CMS_Day.Close()
        Click(t._LD_M, 3)
        ' The month label opens the same menu, but shows only items from 00 to 12.
        Assert.Equal({True, True, False, False, True, False}, {t._MI_D_00P.Available, t._MI_D_10P.Available, t._MI_D_20P.Available, t._MI_D_30P.Available, t._MI_D_12.Available, t._MI_D_13.Available})
        t._CMS_Day.Close()
        Pick(t._LD_M, t._MI_D_11)
        Assert.Equal(New Date(2026, 11, 10), t.Value)
        Pick(t._LD_D, t._MI_D_31)
        ' November has no day 31, so picking it leaves the value unchanged.
        Assert.Equal(New Date(2026, 11, 10), t.Value)
    End Sub

    <Fact>
    Public Sub TimeMenus()
        t.Oz12H = True
        t.OzEnablePlus = True
        t.OzBaseDate = New Date(2026, 5, 5)
        t.Value = New Date(2026, 5, 5, 13, 55, 0)
        Pick(t._LT_M, t._MI_Add_10)
        ' Adding 10 minutes to 13:55 carries into the hour, giving 14:05.
        Assert.Equal(New Date(2026, 5, 5, 14, 5, 0), t.Value)
        Pick(t._LT_H, t._MI_T_11)
        Assert.Equal(New Date(2026, 5, 5, 23, 5, 0), t.Value)
        ' In 12-hour mode 11 PM gives 23, and there is no 24 item.
        Assert.False(t._MI_T_24.Available)
        Pick(t._LT_AM, t._MI_AM)
        Assert.Equal(New Date(2026, 5, 5, 11, 5, 0), t.Value)
        Pick(t._LT_S, t._MI_Zero)
        ' Zero on the seconds clears the whole time to midnight, not only the seconds.
        Assert.Equal(New Date(2026, 5, 5), t.Value)
        Pick(t._LT_Plus, t._MI_Next)
        ' Next and Prev put the date one day after or before OzBaseDate 2026-05-05 and set the
        ' mark to match.
        Assert.Equal("+ 06", t._LT_Plus.Text & " " & t._LD_D.Text)
        Pick(t._LT_Plus, t._MI_Prev)
        Assert.Equal("- 04", t._LT_Plus.Text & " " & t._LD_D.Text)
    End Sub

    <Fact>
    Public Sub CalendarOnTheWeekday()
        Click(t._LD_Yobi, 3)

        ' Single also checks that the menu holds exactly one calendar item.
        Dim cal As TalriTro._ToolStripCalendar = t._CMS_Cal.Items.Cast(Of TalriTro._ToolStripCalendar).Single
        cal.MonthCalendar.SetDate(New Date(2026, 8, 11))
        ' Calling OnDateSelected through reflection raises the calendar's DateSelected without a
        ' click on it, and the item forwards it to the control.
        GetType(MonthCalendar).GetMethod("OnDateSelected", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cal.MonthCalendar, {New DateRangeEventArgs(New Date(2026, 8, 11), New Date(2026, 8, 11))})
        Assert.Equal(New Date(2026, 8, 11), t.Value)
        Assert.Equal("火", t._LD_Yobi.Text)
    End Sub

    Private Function Colours(ByVal h As TalriTro.TalriTro, ByVal ParamArray days() As ToolStripItem) As List(Of String)
        Colours = New List(Of String)
        h.Value = New Date(2027, 1, 1)
        For Each d In days
            Pick(h._LD_D, d)
            ' Every pick starts from 2027-01-01, a Friday, so day 11 is a Monday, 12 a Tuesday, 16
            ' a Saturday and 17 a Sunday.
            Colours.Add(h._LD_Yobi.ForeColor.Name)
        Next
    End Function

    <Fact>
    Public Sub HolidaysSundaysAndSaturdays()
        ' Monday the 11th is red, so it comes from the holiday list and not from the weekday.
        Assert.Equal({"Red", "Black", "Blue", "Red"}, Colours(t, t._MI_D_11, t._MI_D_12, t._MI_D_16, t._MI_D_17))
        t.OzUseHolidayColor = False
        Assert.Equal({"Black"}, Colours(t, t._MI_D_11))
    End Sub

    <Fact>
    Public Sub AMalformedHolidayLineEndsTheLoading()
        Dim here As String = Environment.CurrentDirectory
        Try
            Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Path.GetRandomFileName)).FullName
            ' The second line has no name, so reading it throws; the 05 line before it is loaded,
            ' and the 07 line after it is never read.
            File.WriteAllText("Holiday.txt", "2027/01/05 A" & vbCrLf & "2027/01/06" & vbCrLf & "2027/01/07 C", Text.Encoding.GetEncoding(932))
            Dim h = Place(New TalriTro.TalriTro)
            Assert.Equal({"Red", "Black"}, Colours(h, h._MI_D_05, h._MI_D_07))
            Assert.Contains("IndexOutOfRangeException", File.ReadAllText("TalriTro.log"))
        Finally
            ' Restored in Finally, so later tests find their Holiday.txt and log in the usual
            ' directory.
            Environment.CurrentDirectory = here
        End Try
    End Sub

    <Fact>
    Public Sub ChangeableTakesTheMenusAway()
        t.OzChangeable = False
        ' With OzChangeable off, the labels lose their menus; turning it on gives them back.
        Assert.Null(t._LD_D.ContextMenuStrip)
        Assert.Null(t._LT_AM.ContextMenuStrip)
        t.OzChangeable = True
        Assert.Same(t._CMS_Day, t._LD_D.ContextMenuStrip)
        Assert.Same(t._CMS_Gen, t._LD_Gen.ContextMenuStrip)
    End Sub

    <Fact>
    Public Sub ErrorsAreLoggedNotThrown()
        ' Deleting the log first means the Contains check sees only what this test wrote.
        File.Delete("TalriTro.log")
        t.OzEra = Nothing
        Assert.Contains("NullReferenceException", File.ReadAllText("TalriTro.log"))
    End Sub
End Class
