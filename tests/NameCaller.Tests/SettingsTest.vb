''' <summary>Jobs 16 to 18: General Settings, Macro Settings and About.</summary>
Public Class SettingsTest
    Inherits FormTest

    <Fact>
    Public Sub GeneralSettingsSavesAndKeepsTheChoices()
        ' WithDialogs runs the first lambda on each dialog the second lambda opens and returns the
        ' dialog titles.
        Dim titles = WithDialogs(Sub(dialog)
                                     Dim settingsWindow = DirectCast(dialog, Form3)
                                     settingsWindow.NumericUpDownTalkDelay.Value = 0.2D
                                     settingsWindow.NumericUpDownESPDelay.Value = 0.3D
                                     settingsWindow.ComboBoxAlwaysOnTop.Text = "No"
                                     settingsWindow.txtWelcomeTo.Text = "Friday Draw"
                                     settingsWindow.txtRegisterSymbol.Text = "#"
                                     settingsWindow.btnSaveSettings.PerformClick()
                                 End Sub, Sub() Form.GeneralSettingsToolStripMenuItem.PerformClick())
        Assert.Equal({"General Settings"}, titles)
        Assert.False(Form.TopMost)
        ' A new MySettings reloads the stored values, so each check below proves a save and not
        ' just a value held in memory.
        Dim restarted As New Name_Caller.My.MySettings()
        ' Six-digit precision lets the stored setting differ from the decimal entered in the
        ' control by rounding.
        Assert.Equal(0.2, restarted.TalkDelay, 6)
        Assert.Equal(0.3, restarted.ESPDelay, 6)
        Assert.Equal("No", restarted.AlwaysOnTop)
        Assert.Equal("Friday Draw", restarted.WelcomeTo)
        Assert.Equal("#", restarted.RegisterSymbol)
        ' Every property of the live Settings must match the reloaded copy, so nothing is left
        ' unsaved.
        For Each setting As Configuration.SettingsProperty In Settings.Properties
            Assert.Equal(Settings(setting.Name), restarted(setting.Name))
        Next
    End Sub

    <Fact>
    Public Sub ABlankTitleOrSymbolFallsBackAndCancelSavesNothing()
        WithDialogs(Sub(dialog)
                        Dim settingsWindow = DirectCast(dialog, Form3)
                        ' Blank entries fall back to "Name Caller" and "$" when saved.
                        settingsWindow.txtWelcomeTo.Text = ""
                        settingsWindow.txtRegisterSymbol.Text = ""
                        settingsWindow.btnSaveSettings.PerformClick()
                    End Sub, Sub() Form.GeneralSettingsToolStripMenuItem.PerformClick())
        Assert.Equal("Name Caller", New Name_Caller.My.MySettings().WelcomeTo)
        Assert.Equal("$", New Name_Caller.My.MySettings().RegisterSymbol)
        WithDialogs(Sub(dialog)
                        Dim settingsWindow = DirectCast(dialog, Form3)
                        ' Cancel discards the edit, so the saved title stays unchanged.
                        settingsWindow.txtWelcomeTo.Text = "Not Saved"
                        settingsWindow.btnCancelSettings.PerformClick()
                    End Sub, Sub() Form.GeneralSettingsToolStripMenuItem.PerformClick())
        Assert.Equal("Name Caller", New Name_Caller.My.MySettings().WelcomeTo)
    End Sub

    <Fact>
    Public Sub MacroSettingsSavesTheMacroWithSymbolsAndShowsItAsTheTooltip()
        Dim titles = WithDialogs(Sub(dialog)
                                     Dim macroWindow = DirectCast(dialog, Form4)
                                     ' The number box picks the macro slot, three here.
                                     macroWindow.NumericUpDownMacro.Value = 3
                                     macroWindow.RichTextBoxMacros.Text = "Good luck "
                                     ' Each face button appends its symbol to the text, in click
                                     ' order, as the expected value shows.
                                     MouseClick(macroWindow.btnFace3)
                                     MouseClick(macroWindow.btnFace10)
                                     macroWindow.btnSaveMacro.PerformClick()
                                     macroWindow.btnExitSettings.PerformClick()
                                 End Sub, Sub() Form.MacroSettingsToolStripMenuItem.PerformClick())
        Assert.Equal({"Macro Settings"}, titles)
        Assert.Equal("Good luck ³´", New Name_Caller.My.MySettings().MacroThree)
        ' Button three's tooltip updates at once, without a restart.
        Assert.Equal("Good luck ³´", Form.ToolTip1.GetToolTip(Form.btnMacro3))
        ' The other macro slots stay untouched.
        Assert.Equal("", Settings.MacroOne)
    End Sub

    <Fact>
    Public Sub AboutOpensFromHelpAndTrayAndOkClosesIt()
        ' The same About window opens from the Help menu and from the tray menu item ending in 1.
        For Each about As ToolStripMenuItem In {Form.AboutNameCallerToolStripMenuItem, Form.AboutNameCallerToolStripMenuItem1}
            Dim titles = WithDialogs(Sub(dialog) MouseClick(DirectCast(dialog, Form2).btnAboutOK), Sub() about.PerformClick())
            Assert.Equal({"About Name Caller"}, titles)
            ' OK hides the default Form2 instance.
            Assert.False(Name_Caller.My.MyProject.Forms.Form2.Visible)
        Next
    End Sub
End Class
