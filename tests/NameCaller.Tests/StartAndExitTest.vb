''' <summary>Jobs 1 and 2: start-up and exit.</summary>
Public Class StartAndExitTest
    Inherits FormTest

    <Fact>
    Public Sub StartUpWithTheClientAppliesTheSavedSettings()
        Assert.True(Form.Visible)
        Assert.True(Form.btnStartGame.Enabled)
        Assert.False(Form.btnDPCaller.Enabled)
        Assert.True(Form.RecoverToolStripMenuItem.Enabled)
        ' The window position comes from the saved settings.
        Assert.Equal(Settings.WindowPosition, Form.Location)
        Assert.True(Form.TopMost)
        ' With the box caller shown, the client area ends at the bottom of the settings group box;
        ' hidden, it ends at its top.
        Assert.Equal(Form.GroupBox_settings.Bottom, Form.ClientSize.Height)
        Assert.Equal("New Names  0", Form.ListView1.Columns(0).Text)
        Assert.Equal(Settings.MacroOne, Form.ToolTip1.GetToolTip(Form.btnMacro1))
    End Sub

    <Fact>
    Public Sub StartUpAppliesNoToAlwaysOnTopAndTheBoxCaller()
        Settings.AlwaysOnTop = "No"
        Settings.ShowHideWindow = "No"
        Settings.MacroTwo = "Hello"
        ' Restart builds the form again, so the changed settings are applied during load.
        Restart()
        Assert.False(Form.TopMost)
        Assert.False(Form.AlwaysOnTopToolStripMenuItem.Checked)
        Assert.Equal(Form.GroupBox_settings.Top, Form.ClientSize.Height)
        Assert.Equal("Hello", Form.ToolTip1.GetToolTip(Form.btnMacro2))
    End Sub

    <Fact>
    Public Sub StartUpWithoutTheClientSaysSoAndEnds()
        ' Without the chat file, start-up reports the client missing and the form does not stay
        ' visible.
        File.Delete(Chat)
        ' Setting the default instance to Nothing makes the next access create a new Form1, so its
        ' load runs again.
        Name_Caller.My.MyProject.Forms.Form1 = Nothing
        Dim titles = Answering(DialogResult.OK, Sub() Name_Caller.My.MyProject.Forms.Form1.Show())
        Assert.Contains("World Client not found!", titles)
        Assert.False(Name_Caller.My.MyProject.Forms.Form1.Visible)
    End Sub

    <Fact>
    Public Sub ExitSavesThePositionAsksAndOnlyYesEnds()
        Form.Location = New Point(150, 120)
        ' The exit prompt is reached from the File menu, the tray menu and a plain Close.
        Dim exits As Action() = {Sub() Form.ExitToolStripMenuItem.PerformClick(),
                                 Sub() Form.ExitToolStripMenuItem1.PerformClick(),
                                 Sub() Form.Close()}
        For Each ask As Action In exits
            ' Answering No cancels the exit and keeps the form open.
            Assert.Equal({"Exit Name Caller?"}, Answering(DialogResult.No, ask))
            Assert.True(Form.Visible)
        Next
        ' The position is saved even when the exit is declined.
        Assert.Equal(New Point(150, 120), New Name_Caller.My.MySettings().WindowPosition)
        Assert.Equal({"Exit Name Caller?"}, Answering(DialogResult.Yes, Sub() Form.Close()))
        ' Yes disposes the form and hides the tray icon.
        Assert.True(Form.IsDisposed)
        Assert.False(Form.NotifyIcon1.Visible)
    End Sub
End Class
