''' <summary>
''' Edits sixteen stored text macros kept in application settings. NumericUpDownMacro picks the
''' slot: its ValueChanged handler loads the matching setting into RichTextBoxMacros and writes
''' "Macro N" into lblMacro. btnSaveMacro_Click later reads that label text to decide which setting
''' to overwrite. Saving persists the settings, copies the text into the matching macroN variable
''' and refreshes the tooltip on the matching button of Form1. Symbol buttons append single
''' characters to the editor, and nothing reaches the settings until Save is pressed.
''' </summary>
Public Class Form4

    ''' <summary>
    ''' Opens the editor on slot 1, so the label, the spinner and the text box agree before the user
    ''' touches anything.
    ''' </summary>
    Private Sub Form4_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lblMacro.Text = "Macro " & NumericUpDownMacro.Value
        Me.RichTextBoxMacros.Focus()
        ' NumericUpDown raises ValueChanged only when the value really changes. If the spinner
        ' already holds 1, no event fires, so the next lines load slot 1 directly rather than
        ' relying on NumericUpDownMacro_ValueChanged.
        Me.NumericUpDownMacro.Value = 1
        Me.RichTextBoxMacros.Clear()
        ' This label text is the key the save handler matches on. Without it, pressing Save
        ' straight after opening would write nothing.
        Me.lblMacro.Text = "Macro 1"
        Me.RichTextBoxMacros.Text = My.Settings.MacroOne
    End Sub

    Private Sub btnMacro1_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 1"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroOne
    End Sub

    Private Sub btnMacro2_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 2"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroTwo
    End Sub

    Private Sub btnMacro3_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 3"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroThree
    End Sub

    Private Sub btnMacro4_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 4"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroFour
    End Sub

    Private Sub btnMacro5_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 5"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroFive
    End Sub

    Private Sub btnMacro6_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 6"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroSix
    End Sub

    Private Sub btnMacro7_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 7"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroSeven
    End Sub

    Private Sub btnMacro8_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 8"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroEight
    End Sub

    Private Sub btnMacro9_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 9"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroNine
    End Sub

    Private Sub btnMacro10_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 10"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroTen
    End Sub

    Private Sub btnMacro11_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 11"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroEleven
    End Sub

    Private Sub btnMacro12_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 12"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroTwelve
    End Sub

    Private Sub btnMacro13_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 13"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroThirteen
    End Sub

    Private Sub btnMacro14_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 14"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroFourteen
    End Sub

    Private Sub btnMacro15_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 15"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroFifteen
    End Sub

    Private Sub btnMacro16_Click(sender As System.Object, e As System.EventArgs)
        Me.lblMacro.Text = "Macro 16"
        Me.RichTextBoxMacros.Clear()
        Me.RichTextBoxMacros.Focus()
        Me.RichTextBoxMacros.Text = My.Settings.MacroSixteen
    End Sub

    ''' <summary>
    ''' Picks the target setting by comparing lblMacro.Text with each "Macro N" string in turn. The
    ''' label is set only by Load and ValueChanged, so it names the slot whose text was last loaded
    ''' into the editor.
    ''' </summary>
    Private Sub btnSaveMacro_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveMacro.Click
        ' The comparison is exact string equality, not a prefix test. With the label at "Macro
        ' 10", this branch does not match and the "Macro 10" branch does. If the label holds none
        ' of the sixteen strings, nothing is stored or saved.
        If Me.lblMacro.Text = "Macro 1" Then
            My.Settings.MacroOne = Me.RichTextBoxMacros.Text
            ' macro1 is declared outside this class. Copying the new text into it keeps that
            ' in-memory value in step with the setting, so code reading macro1 sees the edit
            ' without reloading settings.
            macro1 = My.Settings.MacroOne
            ' Without Save, the assignment above would last only until the application exits. Save
            ' writes the settings to their backing store right away.
            My.Settings.Save()
            ' Form1 here is the default form instance. Updating its tooltip makes hovering over
            ' btnMacro1 show the freshly saved text.
            Form1.ToolTip1.SetToolTip(Form1.btnMacro1, My.Settings.MacroOne)
        End If
        If Me.lblMacro.Text = "Macro 2" Then
            My.Settings.MacroTwo = Me.RichTextBoxMacros.Text
            macro2 = My.Settings.MacroTwo
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro2, My.Settings.MacroTwo)
        End If
        If Me.lblMacro.Text = "Macro 3" Then
            My.Settings.MacroThree = Me.RichTextBoxMacros.Text
            macro3 = My.Settings.MacroThree
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro3, My.Settings.MacroThree)
        End If
        If Me.lblMacro.Text = "Macro 4" Then
            My.Settings.MacroFour = Me.RichTextBoxMacros.Text
            macro4 = My.Settings.MacroFour
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro4, My.Settings.MacroFour)
        End If
        If Me.lblMacro.Text = "Macro 5" Then
            My.Settings.MacroFive = Me.RichTextBoxMacros.Text
            macro5 = My.Settings.MacroFive
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro5, My.Settings.MacroFive)
        End If
        If Me.lblMacro.Text = "Macro 6" Then
            My.Settings.MacroSix = Me.RichTextBoxMacros.Text
            macro6 = My.Settings.MacroSix
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro6, My.Settings.MacroSix)
        End If
        If Me.lblMacro.Text = "Macro 7" Then
            My.Settings.MacroSeven = Me.RichTextBoxMacros.Text
            macro7 = My.Settings.MacroSeven
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro7, My.Settings.MacroSeven)
        End If
        If Me.lblMacro.Text = "Macro 8" Then
            My.Settings.MacroEight = Me.RichTextBoxMacros.Text
            macro8 = My.Settings.MacroEight
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro8, My.Settings.MacroEight)
        End If
        If Me.lblMacro.Text = "Macro 9" Then
            My.Settings.MacroNine = Me.RichTextBoxMacros.Text
            macro9 = My.Settings.MacroNine
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro9, My.Settings.MacroNine)
        End If
        If Me.lblMacro.Text = "Macro 10" Then
            My.Settings.MacroTen = Me.RichTextBoxMacros.Text
            macro10 = My.Settings.MacroTen
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro10, My.Settings.MacroTen)
        End If
        If Me.lblMacro.Text = "Macro 11" Then
            My.Settings.MacroEleven = Me.RichTextBoxMacros.Text
            macro11 = My.Settings.MacroEleven
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro11, My.Settings.MacroEleven)
        End If
        If Me.lblMacro.Text = "Macro 12" Then
            My.Settings.MacroTwelve = Me.RichTextBoxMacros.Text
            macro12 = My.Settings.MacroTwelve
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro12, My.Settings.MacroTwelve)
        End If
        If Me.lblMacro.Text = "Macro 13" Then
            My.Settings.MacroThirteen = Me.RichTextBoxMacros.Text
            macro13 = My.Settings.MacroThirteen
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro13, My.Settings.MacroThirteen)
        End If
        If Me.lblMacro.Text = "Macro 14" Then
            My.Settings.MacroFourteen = Me.RichTextBoxMacros.Text
            macro14 = My.Settings.MacroFourteen
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro14, My.Settings.MacroFourteen)
        End If
        If Me.lblMacro.Text = "Macro 15" Then
            My.Settings.MacroFifteen = Me.RichTextBoxMacros.Text
            macro15 = My.Settings.MacroFifteen
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro15, My.Settings.MacroFifteen)
        End If
        ' Slot 16 follows the same four steps: store the setting, mirror it into macro16, persist,
        ' then refresh Form1.btnMacro16's tooltip.
        If Me.lblMacro.Text = "Macro 16" Then
            My.Settings.MacroSixteen = Me.RichTextBoxMacros.Text
            macro16 = My.Settings.MacroSixteen
            My.Settings.Save()
            Form1.ToolTip1.SetToolTip(Form1.btnMacro16, My.Settings.MacroSixteen)
        End If
    End Sub

    ''' <summary>
    ''' Maps the spinner value to a slot: it loads that slot's saved text and sets the label the
    ''' save handler relies on.
    ''' </summary>
    Private Sub NumericUpDownMacro_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDownMacro.ValueChanged
        ' Value is a Decimal compared with whole numbers. A value such as 17 or 2.5 matches no
        ' branch, so the editor and label keep their previous contents.
        If Me.NumericUpDownMacro.Value = 1 Then
            ' Switching slots replaces the editor text with the stored setting. Any unsaved edits
            ' to the slot being left are therefore discarded.
            Me.RichTextBoxMacros.Clear()
            ' These label strings must stay identical to the ones tested in btnSaveMacro_Click. If
            ' one side changes without the other, saving that slot silently does nothing.
            Me.lblMacro.Text = "Macro 1"
            Me.RichTextBoxMacros.Text = My.Settings.MacroOne
        End If
        If Me.NumericUpDownMacro.Value = 2 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 2"
            Me.RichTextBoxMacros.Text = My.Settings.MacroTwo
        End If
        If Me.NumericUpDownMacro.Value = 3 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 3"
            Me.RichTextBoxMacros.Text = My.Settings.MacroThree
        End If
        If Me.NumericUpDownMacro.Value = 4 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 4"
            Me.RichTextBoxMacros.Text = My.Settings.MacroFour
        End If
        If Me.NumericUpDownMacro.Value = 5 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 5"
            Me.RichTextBoxMacros.Text = My.Settings.MacroFive
        End If
        If Me.NumericUpDownMacro.Value = 6 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 6"
            Me.RichTextBoxMacros.Text = My.Settings.MacroSix
        End If
        If Me.NumericUpDownMacro.Value = 7 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 7"
            Me.RichTextBoxMacros.Text = My.Settings.MacroSeven
        End If
        If Me.NumericUpDownMacro.Value = 8 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 8"
            Me.RichTextBoxMacros.Text = My.Settings.MacroEight
        End If
        If Me.NumericUpDownMacro.Value = 9 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 9"
            Me.RichTextBoxMacros.Text = My.Settings.MacroNine
        End If
        If Me.NumericUpDownMacro.Value = 10 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 10"
            Me.RichTextBoxMacros.Text = My.Settings.MacroTen
        End If
        If Me.NumericUpDownMacro.Value = 11 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 11"
            Me.RichTextBoxMacros.Text = My.Settings.MacroEleven
        End If
        If Me.NumericUpDownMacro.Value = 12 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 12"
            Me.RichTextBoxMacros.Text = My.Settings.MacroTwelve
        End If
        If Me.NumericUpDownMacro.Value = 13 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 13"
            Me.RichTextBoxMacros.Text = My.Settings.MacroThirteen
        End If
        If Me.NumericUpDownMacro.Value = 14 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 14"
            Me.RichTextBoxMacros.Text = My.Settings.MacroFourteen
        End If
        If Me.NumericUpDownMacro.Value = 15 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 15"
            Me.RichTextBoxMacros.Text = My.Settings.MacroFifteen
        End If
        ' The highest slot handled here. Raising the spinner's range alone would add no slot,
        ' because each slot needs its own branch here and in the save handler.
        If Me.NumericUpDownMacro.Value = 16 Then
            Me.RichTextBoxMacros.Clear()
            Me.lblMacro.Text = "Macro 16"
            Me.RichTextBoxMacros.Text = My.Settings.MacroSixteen
        End If
    End Sub

    ''' <summary>
    ''' Appends the symbol to the end of the whole text, wherever the caret is. The change stays in
    ''' the editor until Save stores it.
    ''' </summary>
    Private Sub btnFace2_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFace2.MouseClick
        Me.RichTextBoxMacros.Text = RichTextBoxMacros.Text &
            "°"
    End Sub

    ''' <summary>
    ''' Rebuilds the Text property from the current text plus one character, the same pattern every
    ''' symbol button uses.
    ''' </summary>
    Private Sub btnFace3_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFace3.MouseClick
        Me.RichTextBoxMacros.Text = Me.RichTextBoxMacros.Text &
            "³"
    End Sub

    Private Sub btnFace4_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFace4.MouseClick
        Me.RichTextBoxMacros.Text = Me.RichTextBoxMacros.Text &
            "±"
    End Sub

    ''' <summary>
    ''' Like the other symbol buttons, this handles MouseClick rather than Click.
    ''' </summary>
    Private Sub btnFace5_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFace5.MouseClick
        Me.RichTextBoxMacros.Text = Me.RichTextBoxMacros.Text &
            "²"
    End Sub

    Private Sub btnFace6_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFace6.MouseClick
        Me.RichTextBoxMacros.Text = Me.RichTextBoxMacros.Text &
            "µ"
    End Sub

    Private Sub btnFace7_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFace7.MouseClick
        Me.RichTextBoxMacros.Text = Me.RichTextBoxMacros.Text &
            "·"
    End Sub

    Private Sub btnFace8_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFace8.MouseClick
        Me.RichTextBoxMacros.Text = Me.RichTextBoxMacros.Text &
            "¸"
    End Sub

    Private Sub btnFace10_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFace10.MouseClick
        Me.RichTextBoxMacros.Text = Me.RichTextBoxMacros.Text &
            "´"
    End Sub

    ''' <summary>
    ''' Appends its symbol the same way as the other symbol buttons; nothing is written to settings
    ''' here.
    ''' </summary>
    Private Sub btnFace11_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnFace11.MouseClick
        Me.RichTextBoxMacros.Text = Me.RichTextBoxMacros.Text &
            "¶"
    End Sub

    ''' <summary>
    ''' Closing does not save. Text edited since the last press of Save is not stored in the
    ''' settings.
    ''' </summary>
    Private Sub btnExitSettings_Click(sender As System.Object, e As System.EventArgs) Handles btnExitSettings.Click
        Me.Close()
    End Sub
End Class
