''' <summary>
''' Page E2i4a with the two-benchmark DEC file in Data, reached by Next on E2i3.
''' </summary>
Public Class DegreeDayTests
    Implements IDisposable

    <Fact>
    Public Sub OpensAfterE2i3_ShowsRegionDegreeDaysAndEachBenchmarkOnItsTab_NextOpensE2i4b()
        ' The Data folder is found by climbing three levels up from the test build's output
        ' folder.
        Harness.Start(New String() {Path.GetFullPath(Path.Combine(Harness.AppDir, "..", "..", "..", "Data", "TwoBenchmarks.orc"))})
        ' The page is reached through Next on E2i3 rather than by MDIChangePage, so the test
        ' covers that transition.
        MDIChangePage("E2i3") : Pump()
        DirectCast(Harness.Find(SV.meForm, "Button_Next"), Button).PerformClick() : Pump()
        Dim page = Assert.IsType(Of decpg4a_DegreeDay)(SV.meForm)

        Assert.Equal(CStr(PostCodeDefinition(ActiveFile.Address(5))), page.TextBox_DD_Region.Text)
        Assert.True(CDec(page.TextBox_LDD.Text) > 0)
        Assert.Equal({ActiveFile.Benchmarks(0), ActiveFile.Benchmarks(1)}, page.TabControl1.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
        ' Each pair holds one benchmark's two boxes and that benchmark's index in
        ' ActiveFile.Benchmarks. The expected texts are built from Find_Benchmarks and Find_DD.
        For Each boxes In {({page.TextBox1, page.TextBox12}, 0), ({page.TextBox15, page.TextBox25}, 1)}
            Dim typical = Find_Benchmarks(ActiveFile.Benchmarks(boxes.Item2))(1)
            Assert.Equal(typical & " (kWh/m²)", boxes.Item1(0).Text)
            Assert.Equal(ActiveFile.Find_DD(CDec(typical), CDec(Find_Benchmarks(ActiveFile.Benchmarks(boxes.Item2))(9)), 0, 0)(1) & " (kgCO2/m²)", boxes.Item1(1).Text)
            ' Checks that the boxes sit on the tab page of their own benchmark, one container
            ' down.
            Assert.Same(page.TabControl1.TabPages(boxes.Item2), boxes.Item1(0).Parent.Parent)
        Next

        page.Button_Next.PerformClick() : Pump()
        Assert.IsType(Of decpg4b_Occupancy)(SV.meForm)
    End Sub

    ''' <summary>
    ''' Runs after each test, pass or fail, so the next test starts with no open forms.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.Stop()
    End Sub

End Class
