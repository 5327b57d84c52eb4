Imports System.Reflection

Public Class ControlsTests
    Implements IDisposable

    ''' <summary>
    ''' E1's calendar button opens the pop-up; a future inspection date is refused and the pop-up
    ''' stays open; a past day picked lands in the box and closes it.
    ''' </summary>
    <Fact>
    Public Sub CalendarOnE1_PutsAPickedDateInTheBoxAndRefusesAFutureOne()
        Start(choice:=Choose(1))
        Dim page = DirectCast(MDI.MdiChildren.Single(), Initial)
        Dim box = DirectCast(Find(page, "MaskedTextBox_Inspection_Date"), MaskedTextBox)
        DirectCast(Find(page, "Button_Set_Inspection_Date"), Button).PerformClick()
        Assert.True(page.CalPopUP.Visible)

        Pick(page.CalPopUP, Date.Today.AddDays(2))
        Assert.True(page.CalPopUP.Visible)
        Assert.Equal("Please enter the correct date.", Find(page, "Label_Comment").Text)
        Assert.False(IsDate(box.Text))

        Pick(page.CalPopUP, New Date(2024, 3, 5))
        Assert.False(page.CalPopUP.Visible)
        Assert.Equal("05/03/2024", box.Text)
    End Sub

    ''' <summary>A user's click on a day of the pop-up's month calendar.</summary>
    Private Sub Pick(pop As CustContLib.CalendarPopUP, d As Date)
        Dim cal = DirectCast(Find(pop, "MonthCalendar1"), MonthCalendar)
        cal.SetDate(d)
        GetType(MonthCalendar).GetMethod("OnDateSelected", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cal, {New DateRangeEventArgs(d, d)})
        Pump()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
    End Sub
End Class
