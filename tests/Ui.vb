<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the controls as the application does: each on a form on the screen, the pointer moved
''' with Cursor.Position and xdotool, and the key, mouse and wheel messages handed to the
''' application's message filters, where the controls' hooks see them.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ja-JP")
    End Sub

    ''' <summary>Shows the control on a form of its own.</summary>
    Protected Shared Function Place(Of T As Control)(ByVal ctl As T) As T
        Dim f As New Form With {.Width = 600}
        f.Controls.Add(ctl)
        Show(f)
        Return ctl
    End Function

    ''' <summary>Shows the form away from the screen's corner, where PointAt(Nothing) takes the pointer.</summary>
    Protected Shared Sub Show(ByVal f As Form)
        f.StartPosition = FormStartPosition.Manual
        f.Location = New Point(200, 200)
        f.Show()
        Pump()
    End Sub

    Protected Shared Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ''' <summary>Lets the application handle what the X server sends until the condition holds, or two seconds pass.</summary>
    Protected Shared Sub PumpUntil(ByVal done As Func(Of Boolean))
        For i As Integer = 1 To 20
            Pump()
            If done() Then Exit Sub
        Next
    End Sub

    Private Shared Function Middle(ByVal ctl As Control) As Point
        Return If(ctl Is Nothing, Point.Empty, ctl.PointToScreen(New Point(ctl.Width \ 2, ctl.Height \ 2)))
    End Function

    ''' <summary>Moves the pointer onto the middle of the control, or into the screen's corner.</summary>
    Protected Shared Sub PointAt(ByVal ctl As Control)
        Cursor.Position = Middle(ctl)
        Send(&H200, 0)  'WM_MOUSEMOVE
    End Sub

    ''' <summary>A real click on the middle of the control: left, or right with button 3.</summary>
    Protected Shared Sub Click(ByVal ctl As Control, Optional ByVal button As Integer = 1)
        Process.Start("xdotool", String.Format("mousemove {0} {1}", Middle(ctl).X, Middle(ctl).Y)).WaitForExit()
        Send(&H200, 0)  'WM_MOUSEMOVE
        Pump()
        Process.Start("xdotool", "click " & button).WaitForExit()
        Pump()
    End Sub


    Protected Shared Sub KeyUp(ByVal key As Keys)
        Send(&H101, key)
    End Sub

    Protected Shared Sub Wheel(ByVal delta As Integer)
        Send(&H20A, delta << 16)
    End Sub

    Private Shared Sub Send(ByVal msg As Integer, ByVal wParam As Integer)
        Dim m As Message = Message.Create(IntPtr.Zero, msg, New IntPtr(wParam), IntPtr.Zero)
        Application.FilterMessage(m)
    End Sub

    ''' <summary>Right-clicks the label, opens the item's group if it has one, and clicks the item.</summary>
    Protected Shared Sub Pick(ByVal lbl As Label, ByVal item As ToolStripItem)
        Click(lbl, 3)
        If TypeOf item.OwnerItem Is ToolStripMenuItem Then CType(item.OwnerItem, ToolStripMenuItem).ShowDropDown()
        item.PerformClick()
        lbl.ContextMenuStrip.Close()
    End Sub

    ''' <summary>Takes the pointer off every control, so that no hook keeps the wheel, and closes the forms.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        PointAt(Nothing)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Dispose()
        Next
    End Sub
End Class
