''' <summary>Job 13, File > Recover, and job 21, the lists' locked column widths.</summary>
Public Class RecoverTest
    Inherits FormTest

    <Fact>
    Public Sub RecoverWithoutABoxGameRestoresTheListsAndLeavesTheBoxCaller()
        ' Bob is written before Ann, yet the view shows Ann then Bob, so recovery sorts the names.
        File.WriteAllLines("New Names.rbu", {"Bob|", "Ann|"})
        File.WriteAllLines("Called.rbu", {"Cid|"})
        File.WriteAllLines("Winners.rbu", {"Dee|"})
        ' Recovery shows an OK message that has to be answered.
        Answering(DialogResult.OK, Sub() Form.RecoverToolStripMenuItem.PerformClick())
        Assert.Equal({"Ann", "Bob"}, Form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        Assert.Equal("Cid", Form.ListView2.Items(0).Text)
        Assert.Equal("Dee", Form.ListView3.Items(0).Text)
        Assert.True(Form.btnDPCaller.Enabled)
        Assert.False(Form.RecoverToolStripMenuItem.Enabled)
        ' With no saved box game, Start Box Caller stays enabled and Call Boxes stays off.
        Assert.True(Form.btnStartBoxCaller.Enabled)
        Assert.False(Form.btnCallBoxes.Enabled)
        Assert.Equal("Host: Recovery Successful!", ChatLines().Last())
    End Sub

    <Fact>
    Public Sub ColumnWidthsCannotBeDragged()
        For Each list As ListView In {Form.ListView1, Form.ListView2, Form.ListView3}
            Dim width As Integer = list.Columns(0).Width
            Dim change As New ColumnWidthChangingEventArgs(0, width + 50)
            ' Raise calls the protected OnColumnWidthChanging with a request 50 pixels wider, as a
            ' drag would.
            Raise(list, "OnColumnWidthChanging", change)
            Assert.True(change.Cancel)
            ' The handler cancels the change and puts NewWidth back to the old width.
            Assert.Equal(width, change.NewWidth)
        Next
    End Sub
End Class
