''' <summary>Jobs 1 and 2: start-up and exit.</summary>
Public Class StartAndExitTest
    Inherits FormTest

    <Fact>
    Public Sub StartUpWithTheClientAppliesTheSavedSettings()
        Assert.True(Form.Visible)
        Assert.True(Form.btnStartGame.Enabled)
        Assert.False(Form.btnDPCaller.Enabled)
        Assert.True(Form.RecoverToolStripMenuItem.Enabled)
        Assert.Equal(Settings.WindowPosition, Form.Location)
        Assert.True(Form.TopMost)
        Assert.Equal("New Names  0", Form.ListView1.Columns(0).Text)
        Assert.Equal(Settings.MacroOne, Form.ToolTip1.GetToolTip(Form.btnMacro1))
    End Sub

    <Fact>
    Public Sub ExitAsksAndNoKeepsTheWindow()
        Dim titles = Answering(DialogResult.No, Sub() Form.ExitToolStripMenuItem.PerformClick())
        Assert.Equal({"Exit Name Caller?"}, titles)
        Assert.False(Form.IsDisposed)
        titles = Answering(DialogResult.Yes, Sub() Form.ExitToolStripMenuItem.PerformClick())
        Assert.Equal({"Exit Name Caller?"}, titles)
        Assert.True(Form.IsDisposed)
    End Sub
End Class
