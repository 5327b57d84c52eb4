''' <summary>
''' Reference data: the shipped DUMMY CIPS.xml and Recommendations.rxml, read by the
''' program's own code.
''' </summary>
Public Class ReferenceDataTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.Stop()
    End Sub

    <Fact>
    Public Sub ShippedFiles_AreAcceptedAndReadByThePages()
        Harness.Start(choice:=Harness.Choose(1))

        ' CIPS: Tools > Locate CIPS checks the four sections and reloads the conversion factors.
        Harness.Answer(Harness.FileDialog(Path.Combine(Harness.AppDir, "Databases", "DUMMY CIPS.xml")))
        MDI.LocateCIPSToolStripMenuItem.PerformClick() : Harness.Pump()
        Assert.Contains("CIPS XML located and examined successfully.", Harness.Messages)
        Assert.All(SV.SV_ConversionFactors, Sub(f) Assert.True(f > 0))

        ' E1: a postcode in the file shows the degree-day range.
        Dim e1 = Assert.IsType(Of Initial)(SV.meForm)
        e1.MaskedTextBox_PostCode.Text = "BT1 1AA" : Harness.Pump()
        Assert.Equal("", e1.Label_Comment.Text)
        Assert.Equal("January 2020 to December 2026", e1.lblCIPDates.Text)

        ' E2i1: the benchmarks by name, each with its options.
        MDIChangePage("E2i1") : Harness.Pump()
        Dim tree = Assert.IsType(Of decpg1_Benchmarks)(SV.meForm).TreeView1
        Assert.Equal(5, tree.Nodes.Count)
        Assert.Equal("General office", tree.Nodes(0).Text)
        Assert.Equal(3, tree.Nodes(0).Nodes.Count)

        ' E3i2: sections B and C become question tabs; a Goto disables the question after it.
        Dim ar As New advrep1
        ar.LoadQuestions()
        Assert.Equal({"Don't know", "No", "Yes"}, DirectCast(Harness.Find(ar.TabPageB, "0005-000"), ComboBox).Items.Cast(Of cValue).Select(Function(v) v.Display))
        Assert.False(Assert.IsType(Of CustContLib.CustomCheckedListBox)(Harness.Find(ar.TabPageB, "0007-000")).Enabled)
        Assert.Equal(3, DirectCast(Harness.Find(ar.TabPageC, "0012-000"), ListBox).Items.Count)
        ar.Dispose()
    End Sub

End Class
