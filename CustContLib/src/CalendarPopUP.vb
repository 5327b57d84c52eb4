''' <summary>
''' A month calendar under a caption, shown by a host page over its fields. SetCalendar remembers
''' the box to fill and hands it back in DateSelected; the host writes the date, checks it and
''' hides the pop-up itself.
''' </summary>
Public Class CalendarPopUP

    Public Event DateSelected(ByVal MTB As MaskedTextBox, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Cancelled As Boolean)

    Private mMTB As MaskedTextBox

    Public Sub SetCalendar(ByVal MTB As MaskedTextBox, ByVal DefaultDate As Date, ByVal Caption As String)
        mMTB = MTB
        LabelCaption.Text = Caption
        MonthCalendar1.SetDate(DefaultDate)
        BringToFront()
    End Sub

    Public Sub ForceClosed()
        Me.Visible = False
    End Sub

    Private Sub MonthCalendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        RaiseEvent DateSelected(mMTB, e.Start.Date, e.End.Date, False)
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        RaiseEvent DateSelected(mMTB, MonthCalendar1.SelectionStart.Date, MonthCalendar1.SelectionEnd.Date, True)
    End Sub

End Class
