''' <summary>
''' Edits the stored user settings in a dialog. On load the controls are filled from My.Settings,
''' and Save writes them back in one pass. Save also copies both delays into the TalkDelay and
''' ESPDelay variables, puts defaults into blank text fields and applies the always-on-top choice to
''' Form1. Cancel closes without writing anything.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        btnSaveSettings.Select()
        NumericUpDownTalkDelay.Value = CDec(My.Settings.TalkDelay)
        NumericUpDownESPDelay.Value = CDec(My.Settings.ESPDelay)
        ComboBoxAlwaysOnTop.Text = My.Settings.AlwaysOnTop
        txtWelcomeTo.Text = My.Settings.WelcomeTo
        txtRegisterSymbol.Text = My.Settings.RegisterSymbol
    End Sub

    Private Sub btnSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSettings.Click
        My.Settings.TalkDelay = CDbl(NumericUpDownTalkDelay.Value)
        ' Kept in step with the saved value, so the in-memory delay matches the stored one.
        TalkDelay = NumericUpDownTalkDelay.Value
        My.Settings.ESPDelay = CDbl(NumericUpDownESPDelay.Value)
        ESPDelay = NumericUpDownESPDelay.Value
        My.Settings.AlwaysOnTop = ComboBoxAlwaysOnTop.Text
        My.Settings.WelcomeTo = txtWelcomeTo.Text
        My.Settings.RegisterSymbol = txtRegisterSymbol.Text
        ' In Visual Basic, comparing a String to Nothing with = also matches an empty string, so a
        ' blank box restores the default.
        If My.Settings.WelcomeTo = Nothing Then
            txtWelcomeTo.Text = "Name Caller"
            My.Settings.WelcomeTo = txtWelcomeTo.Text
        End If
        If My.Settings.RegisterSymbol = Nothing Then
            txtRegisterSymbol.Text = "$"
            My.Settings.RegisterSymbol = txtRegisterSymbol.Text
        End If
        ' Any other combo text is still saved, but Form1 is left unchanged.
        If ComboBoxAlwaysOnTop.Text = "Yes" Then
            Form1.TopMost = True
            Form1.AlwaysOnTopToolStripMenuItem.Checked = True
        ElseIf ComboBoxAlwaysOnTop.Text = "No" Then
            Form1.TopMost = False
            Form1.AlwaysOnTopToolStripMenuItem.Checked = False
        End If
        ' Without this call, the changes last only for the current session.
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub btnCancelSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelSettings.Click
        Me.Close()
    End Sub
End Class
