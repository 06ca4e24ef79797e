''' <summary>
''' メニューに置くカレンダー。日付が選ばれると自分自身を sender にして DateSelected を発生させる。
''' </summary>
Friend Class _ToolStripCalendar
    Inherits ToolStripControlHost

    Public Event DateSelected As EventHandler

    Public Sub New()
        MyBase.New(New MonthCalendar)
        ' Forwarding the hosted calendar's DateSelected, with this item as sender, lets a menu
        ' handler read SelectionStart from the item without reaching into the MonthCalendar.
        AddHandler MonthCalendar.DateSelected, AddressOf _MCal_DateSelected
    End Sub

    Public ReadOnly Property MonthCalendar() As MonthCalendar
        Get
            ' Control is the MonthCalendar handed to the base constructor, so this cast does not
            ' fail.
            Return CType(Control, MonthCalendar)
        End Get
    End Property

    Public ReadOnly Property SelectionStart() As Date
        Get
            Return MonthCalendar.SelectionStart
        End Get
    End Property

    Private Sub _MCal_DateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs)
        RaiseEvent DateSelected(Me, e)
    End Sub
End Class
