Imports OzDtCalc

Public Class OzDtCalcTests
    Inherits UiTest

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so every test gets its own Form1, which the
    ''' constructor shows.
    ''' </summary>
    Private ReadOnly f As New Form1

    Public Sub New()
        Show(f)
    End Sub

    Private Function Figures() As String
        ' Joins years, months, days and the total-day box into one string, so a test checks the
        ' whole difference at once.
        Return String.Join(" ", f._UD_Y.Value, f._UD_M.Value, f._UD_D.Value, f._TB_T.Text)
    End Function

    <Fact>
    Public Sub StartsOnToday()
        Dim seen As String = Nothing
        ' The handler records the start-up state when the form made by main is first shown, then
        ' closes that form.
        AddHandler Module1._Form1.Shown, Sub()
                                             Dim w As Form1 = Module1._Form1
                                             seen = String.Join(" ", w.Text, w._DTP1.Value = Today, w._DTP2.Value = Today, w._RB_Plus.Checked, w._UD_Y.Value, w._UD_M.Value, w._UD_D.Value, w._TB_T.Text)
                                             w.Close()
                                         End Sub
        Module1.main()
        Assert.Equal("OzDtCalc Ver 1.0.0 True True True 0 0 0 0", seen)
    End Sub

    <Fact>
    Public Sub DifferenceFollowsEachChange()
        f._DTP1.Value = New Date(2026, 12, 15)
        f._DTP2.Value = New Date(2028, 2, 17)
        PointAt(f._DTP2._LD_D)
        Wheel(120)
        ' The wheel over the end's day moves it to 2028-02-18: 2026-12-15 plus 1 year, 2 months
        ' and 3 days; the total is 365 + 31 + 31 + 3 = 430.
        Assert.Equal("1 2 3 430", Figures)
        PointAt(f._DTP1._LD_Y)
        Wheel(120)
        Wheel(120)
        ' Two wheel steps over the start's year take 2026 to 2028, so the start now equals the end
        ' and every figure is zero.
        Assert.Equal(New Date(2028, 2, 18), f._DTP1.Value)
        Assert.Equal("0 0 0 0", Figures)
    End Sub

    ''' <summary>Sets both dates and presses Enter over the end, which raises its ValueChanged.</summary>
    Private Function Difference(ByVal start As Date, ByVal [end] As Date) As String
        f._DTP1.Value = start
        f._DTP2.Value = [end]
        ' The end must be under the pointer for its key hook to take the Enter.
        PointAt(f._DTP2)
        KeyUp(Keys.Enter)
        Return Figures()
    End Function

    <Fact>
    Public Sub DifferenceBorrowsFromMonthsAndYears()
        ' Borrowing: 2020-05-10 plus 2 years and 9 months is 2023-02-10, and 19 more days reach
        ' 2023-03-01 because February 2023 has 28 days; 3 × 365 = 1095 minus the 70 days from
        ' March 1 to May 10 gives 1025.
        Assert.Equal("2 9 19 1025", Difference(New Date(2020, 5, 10), New Date(2023, 3, 1)))
    End Sub

    ''' <summary>More years than the year box holds: the failure is told in a message box, which is closed here.</summary>
    <Fact>
    Public Sub DifferenceTooLongForTheYearBoxIsTold()
        Dim told As String = Nothing
        ' The message box blocks the calculation, so a timer closes every form other than f and
        ' keeps its title; the title must match the form's.
        Dim closer As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler closer.Tick, Sub()
                                    For Each w As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot f).ToList
                                        told = w.Text
                                        w.Close()
                                    Next
                                End Sub
        Assert.Equal("0 0 0 0", Difference(New Date(1911, 1, 1), New Date(2026, 12, 15)))
        closer.Dispose()
        Assert.Equal(f.Text, told)
    End Sub

    ''' <summary>A start day missing from the end's month or year counts as 計算 with ＋ adds.</summary>
    <Fact>
    Public Sub DifferenceFromAMonthEnd()
        ' 2026-12-31 plus one month clamps to 2027-01-31, and 15 days reach Feb 15 (46 days); Jan
        ' 31 plus two months is Mar 31 (74 days); 2024-02-29 plus a year clamps to 2025-02-28, and
        ' one day reaches Mar 1 (366 days).
        Assert.Equal("0 1 15 46", Difference(New Date(2026, 12, 31), New Date(2027, 2, 15)))
        Assert.Equal("0 2 15 74", Difference(New Date(2027, 1, 31), New Date(2027, 4, 15)))
        Assert.Equal("1 0 1 366", Difference(New Date(2024, 2, 29), New Date(2025, 3, 1)))
    End Sub

    <Fact>
    Public Sub LeavingAFocusedDateShowsTheDifference()
        f._DTP2.Value = New Date(2027, 1, 1)
        PointAt(f._DTP2)
        ' Pointing at the start after the end makes the end lose focus, and that is what brings a
        ' new difference; Pump lets the queued messages run first.
        PointAt(f._DTP1)
        Pump()
        Assert.Equal("0 0 17 17", Figures)
    End Sub

    ''' <summary>Selects the box's text and types over it, as a user does.</summary>
    Private Sub Type(ByVal box As Control, ByVal text As String)
        Click(box)
        PumpUntil(Function() box.ContainsFocus)
        ' Selecting from End back to Home makes the typing replace the whole text.
        Process.Start("xdotool", "key End shift+Home").WaitForExit()
        ' Typing an empty string sends no key, so emptying the box takes a BackSpace over the
        ' selection.
        Process.Start("xdotool", If(text = "", "key BackSpace", "type " & text)).WaitForExit()
        PumpUntil(Function() box.Text = text)
    End Sub

    <Fact>
    Public Sub CalculateAddsToTheStartOrTakesFromTheEnd()
        f._DTP1.Value = New Date(2023, 1, 31)
        f._DTP2.Value = f._DTP1.Value
        Type(f._UD_Y, "1")
        Type(f._UD_M, "1")
        Type(f._UD_D, "1")
        Click(f._B_Do)
        ' ＋ adds to the start: 2023-01-31 plus a year is 2024-01-31, a month clamps to 2024-02-29,
        ' and a day gives 2024-03-01; 365 + 29 + 1 = 395.
        Assert.Equal(New Date(2024, 3, 1), f._DTP2.Value)
        Assert.Equal("395", f._TB_T.Text)
        Click(f._RB_Minus)
        f._DTP2.Value = New Date(2024, 3, 31)
        Click(f._B_Do)
        ' － takes from the end: 2024-03-31 less a year is 2023-03-31, a month clamps to
        ' 2023-02-28, and a day gives 2023-02-27, which is 398 days before.
        Assert.Equal(New Date(2023, 2, 27), f._DTP1.Value)
        Assert.Equal("398", f._TB_T.Text)
        ' With the month box emptied and still in focus, 計算 leaves both dates as they are.
        f._DTP2.Value = New Date(2024, 4, 30)
        Type(f._UD_M, "")
        ' PerformClick, not a pointer click, so that focus stays in the emptied month box.
        f._B_Do.PerformClick()
        Assert.Equal({New Date(2023, 2, 27), New Date(2024, 4, 30)}, {f._DTP1.Value, f._DTP2.Value})
    End Sub
End Class
