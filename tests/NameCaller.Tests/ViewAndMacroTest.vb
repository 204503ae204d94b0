''' <summary>Jobs 14 and 15: the View menu and the voice macros.</summary>
Public Class ViewAndMacroTest
    Inherits FormTest

    <Fact>
    Public Sub ViewMenuTogglesTopMostAndTheBoxCallerAndSavesThem()
        ' Each click toggles a setting that starts as Yes, and the change is saved at once.
        Form.AlwaysOnTopToolStripMenuItem.PerformClick()
        Form.HideBoxCallerToolStripMenuItem.PerformClick()
        Assert.False(Form.TopMost)
        Assert.Equal("No", New Name_Caller.My.MySettings().AlwaysOnTop)
        Assert.Equal(Form.GroupBox_settings.Top, Form.ClientSize.Height)
        Assert.Equal("No", New Name_Caller.My.MySettings().ShowHideWindow)
        Form.AlwaysOnTopToolStripMenuItem.PerformClick()
        Form.ShowBoxCallerToolStripMenuItem.PerformClick()
        Assert.True(Form.TopMost)
        Assert.Equal("Yes", New Name_Caller.My.MySettings().AlwaysOnTop)
        Assert.Equal(Form.GroupBox_settings.Bottom, Form.ClientSize.Height)
        Assert.Equal("Yes", New Name_Caller.My.MySettings().ShowHideWindow)
        Form.ShowPrizesToolStripMenuItem.PerformClick()
        ' Showing prizes adds 130 pixels below the group box and flips the menu text; a second
        ' click restores the height.
        Assert.Equal(Form.GroupBox_settings.Bottom + 130, Form.ClientSize.Height)
        Assert.Equal("Hide Prizes", Form.ShowPrizesToolStripMenuItem.Text)
        Form.ShowPrizesToolStripMenuItem.PerformClick()
        Assert.Equal(Form.GroupBox_settings.Bottom, Form.ClientSize.Height)
    End Sub

    <Fact>
    Public Sub EachMacroButtonSpeaksEachLineOfItsMacro()
        ' The setting names spell out the numbers, MacroOne to MacroSixteen.
        Dim settingNames As String() = {"One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine",
            "Ten", "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen"}
        For n As Integer = 1 To 16
            ' CallByName with CallType.Let sets each macro property by name to two lines joined by
            ' vbCrLf.
            CallByName(Settings, "Macro" & settingNames(n - 1), CallType.Let, "Macro " & n & vbCrLf & "line two")
        Next
        For n As Integer = 1 To 16
            ' Find with searchAllChildren True finds buttons nested inside containers, and Single
            ' requires exactly one match.
            MouseClick(Form.Controls.Find("btnMacro" & n, True).Single())
        Next
        ' Each macro line is spoken as its own Host line, in button order.
        Dim expected = Enumerable.Range(1, 16).SelectMany(Function(n) {"Host: Macro " & n, "Host: line two"})
        Assert.Equal(expected, ChatLines())
    End Sub
End Class
