''' <summary>
''' Page E4 with the small DEC and AR file in Data: the rating it shows comes from the entered
''' consumption (its output buttons are in OutputTests).
''' </summary>
Public Class SummaryTests
    Implements IDisposable

    Private ReadOnly OrcPath As String = Path.GetFullPath(Path.Combine(Harness.AppDir, "..", "..", "..", "Data", "SummaryDecAr.orc"))

    Private Function OpenSummary() As SumOut
        ' E1 takes the assessor's details from the settings, as the assessor entered them once.
        ORCalc.My.MySettings.Default.AssessorNumber = "TEST123456"
        Harness.Start(New String() {OrcPath})
        If ActiveFile Is Nothing Then Assert.True(LoadORC(OrcPath, False))
        MDIChangePage("E4") : Pump()
        Return Assert.IsType(Of SumOut)(SV.meForm)
    End Function

    <Fact>
    Public Sub RatingFollowsConsumption()
        Dim page = OpenSummary()
        Dim first = page.TextBox_OpRating.Text
        Assert.True(CInt(first) > 0, page.Label11.Text)

        ActiveFile.FuelConsumption(1) *= 2
        MDIChangePage("E1") : MDIChangePage("E4") : Pump()
        page = Assert.IsType(Of SumOut)(SV.meForm)

        Assert.True(CInt(page.TextBox_OpRating.Text) > CInt(first))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.Stop()
    End Sub

End Class
