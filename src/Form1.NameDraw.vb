' Runs a prize-draw name caller from the main form, passing every announcement to DapiSpeak and
' every private reply to DapiESP, always with 5000 as the last argument. Start Game empties the
' three .rbu files and speaks the opening lines. Register Players then reads text back through
' DapiGetText and adds each new "ESP from" sender to ListView1. DP Caller moves one random name
' from ListView1 to ListView2. After each change, ListView1 and ListView2 are written back to "New
' Names.rbu" and "Called.rbu", one name per line ending in "|". List Players reads names from that
' file, not from the ListView.
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form Load"
    ''' <summary>
    ''' Calls DapiStart first and then checks DapiIsVZThere. Only when that check passes does the
    ''' form load its settings and set the starting button states. Otherwise it flags WorldNotFound
    ''' and closes.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DapiStart("ProgramName")

        If DapiIsVZThere() Then

            ' Macro Tool Tips
            ToolTip1.SetToolTip(btnMacro1, My.Settings.MacroOne)
            ToolTip1.SetToolTip(btnMacro2, My.Settings.MacroTwo)
            ToolTip1.SetToolTip(btnMacro3, My.Settings.MacroThree)
            ToolTip1.SetToolTip(btnMacro4, My.Settings.MacroFour)
            ToolTip1.SetToolTip(btnMacro5, My.Settings.MacroFive)
            ToolTip1.SetToolTip(btnMacro6, My.Settings.MacroSix)
            ToolTip1.SetToolTip(btnMacro7, My.Settings.MacroSeven)
            ToolTip1.SetToolTip(btnMacro8, My.Settings.MacroEight)
            ToolTip1.SetToolTip(btnMacro9, My.Settings.MacroNine)
            ToolTip1.SetToolTip(btnMacro10, My.Settings.MacroTen)
            ToolTip1.SetToolTip(btnMacro11, My.Settings.MacroEleven)
            ToolTip1.SetToolTip(btnMacro12, My.Settings.MacroTwelve)
            ToolTip1.SetToolTip(btnMacro13, My.Settings.MacroThirteen)
            ToolTip1.SetToolTip(btnMacro14, My.Settings.MacroFourteen)
            ToolTip1.SetToolTip(btnMacro15, My.Settings.MacroFifteen)
            ToolTip1.SetToolTip(btnMacro16, My.Settings.MacroSixteen)

            ' Apply the settings
            Form3.NumericUpDownTalkDelay.Value = My.Settings.TalkDelay
            TalkDelay = My.Settings.TalkDelay
            Form3.NumericUpDownESPDelay.Value = My.Settings.ESPDelay
            ESPDelay = My.Settings.ESPDelay
            Form3.ComboBoxAlwaysOnTop.Text = My.Settings.AlwaysOnTop
            Form3.txtWelcomeTo.Text = My.Settings.WelcomeTo
            Form3.txtRegisterSymbol.Text = My.Settings.RegisterSymbol

            ' Restores the position saved by Form1_FormClosing, copying X and Y from the
            ' WindowPosition setting.
            Me.Location = New Point(My.Settings.WindowPosition.X, My.Settings.WindowPosition.Y)

            ' AlwaysOnTop is kept as the text "Yes" or "No". Any other value matches neither
            ' branch, so TopMost and the menu check keep their designer defaults.
            If My.Settings.AlwaysOnTop = "Yes" Then
                Me.TopMost = True
                AlwaysOnTopToolStripMenuItem.Checked = True
            ElseIf My.Settings.AlwaysOnTop = "No" Then
                Me.TopMost = False
                AlwaysOnTopToolStripMenuItem.Checked = False
            End If

            ' Only the exact text "No" gives the small layout. Every other value, including an
            ' empty one, gives the large layout.
            If My.Settings.ShowHideWindow = "No" Then
                SmallSize()
            Else
                LargeSize()
            End If

            ' Of the game buttons, only Start Game (plus the box caller) is usable before a game
            ' starts. Register, ask, list, and both DP buttons are unlocked by
            ' btnStartGame_MouseClick.
            btnStartBoxCaller.Enabled = True

            btnStartGame.Enabled = True
            btnStartGame.Select()
            btnCallBoxes.Enabled = False
            btnUndo.Enabled = False
            btnReset.Enabled = False
            btnAskForRegisters.Enabled = False
            btnGetRegisters.Enabled = False
            btnDPCaller.Enabled = False
            btnDPWinners.Enabled = False
            btnListPlayers.Enabled = False
            RecoverToolStripMenuItem.Enabled = True

            ' Insert counters

            ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count
            ' Headers show the label, two spaces, then the count, so an empty list reads "New
            ' Names  0".
            ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count
            ListView3.Columns(0).Text = "Winners  " & ListView3.Items.Count
        Else
            Dim message As String = "World Client is not running!"
            Dim title As String = "World Client not found!"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OK
            Dim result As DialogResult

            ' Displays the MessageBox.
            result = MessageBox.Show(message, title, buttons, MessageBoxIcon.Exclamation)

            ' This must be set before Me.Close, because Close raises FormClosing at once and that
            ' handler reads the flag to skip the save and the exit prompt.
            WorldNotFound = True

            Me.Close()

        End If

    End Sub
#End Region

#Region "Form Closing"
    ''' <summary>
    ''' Runs both for a user close and for the Close call in Form1_Load. WorldNotFound tells the two
    ''' cases apart.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If WorldNotFound Then

        Else
            ' The position is saved before the prompt, so it is kept even when the user answers No
            ' and the form stays open.
            My.Settings.WindowPosition = New Point(Me.Location.X, Me.Location.Y)
            My.Settings.Save()

            Dim message As String = "Are you sure you want to exit Name Caller?"
            Dim title As String = "Exit Name Caller?"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.YesNo
            Dim result As DialogResult

            ' Displays the MessageBox.
            result = MessageBox.Show(message, title, buttons, MessageBoxIcon.Question)

            ' Setting e.Cancel aborts the close, leaving the game state and lists as they were.
            If result = Windows.Forms.DialogResult.No Then

                e.Cancel = True

            Else

                ' DapiStop pairs with the DapiStart call in Form1_Load.
                DapiStop()
                ' The tray icon is hidden before it is disposed so that no stale icon is left
                ' behind after exit.
                NotifyIcon1.Visible = False
                NotifyIcon1.Dispose()
                Me.Dispose()

            End If
        End If
    End Sub
#End Region

#Region "Start Game"
    Private Sub btnStartGame_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStartGame.MouseClick
        ' Has to be done here so that the files can start empty

        Dim sr1 As StreamWriter = File.CreateText("New Names.rbu")
        Dim sr2 As StreamWriter = File.CreateText("Called.rbu")
        Dim sr3 As StreamWriter = File.CreateText("Winners.rbu")
        sr1.Close()
        sr2.Close()
        sr3.Close()

        ' The delays are reloaded from settings at the start of every handler, so each run uses
        ' the currently saved values.
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        ' Recover is switched off once a new game has emptied the files, and Start Game is
        ' disabled so the files cannot be truncated again mid-game.
        RecoverToolStripMenuItem.Enabled = False

        btnStartGame.Enabled = False

        btnAskForRegisters.Enabled = True
        btnGetRegisters.Enabled = True
        btnDPCaller.Enabled = True
        btnDPWinners.Enabled = True
        btnListPlayers.Enabled = True

        btnGetRegisters.Select()
        My.Settings.Save()

        ' Speech

        DapiSpeak("** Name Caller Hoster v1.05 by Zentrix **", 5000)
        ' Each spoken line is followed by Delay(TalkDelay), which spaces out consecutive DapiSpeak
        ' calls.
        Delay(TalkDelay)
        DapiSpeak("* Welcome to " & My.Settings.WelcomeTo & " *", 5000)
        Delay(TalkDelay)

        'This section reads what host has written and looks for the correct start game message to verify host
        Dim startstring As String = New String(ControlChars.NullChar, 32678)
        ' A string of 32678 null characters and its length are passed to DapiGetText. The returned
        ' text is put into RichTextBox1 so that it can be split into Lines.
        RichTextBox1.Text = DapiGetText(startstring, Len(startstring), 5000)

        Dim linestring As String

        ' Scans from the last line upward, so the most recent banner line wins when several are
        ' present.
        For linenumber As Integer = (RichTextBox1.Lines.Length - 1) To 0 Step -1
            linestring = RichTextBox1.Lines(linenumber)

            Dim startgameindex As Integer = linestring.IndexOf("** Name Caller Hoster v1.05 by Zentrix **")

            If startgameindex <> -1 Then

                ' The host name is the text before the first colon, e.g. "Sam: ** Name Caller...
                ' **" gives "Sam".
                Dim wnameOriginal() As String = linestring.Split(":")
                ' If a line has no colon, Split returns the whole line as element 0, so the full
                ' line would be saved as the host.
                Dim wname As String = wnameOriginal(0)

                ' Save the prize draw host
                My.Settings.PrizeDrawHost = wname
                My.Settings.Save()

                DapiSpeak("Your Host is " & wname, 5000)
                Delay(TalkDelay)

                ' The loop stops at the first banner line found, so only one host is saved and
                ' announced.
                Exit For

            End If
        Next

        ' The register symbol is wrapped in quote characters. With RegisterSymbol "x", the line
        ' spoken is: Please ESP me a "x" to Register.
        DapiSpeak("Please ESP me a " & ControlChars.Quote & My.Settings.RegisterSymbol & ControlChars.Quote & " to Register", 5000)

    End Sub
#End Region

#Region "Ask For Registrations"
    ''' <summary>
    ''' Repeats the welcome, the host saved by Start Game, and the registration prompt, without
    ''' touching any list or file.
    ''' </summary>
    Private Sub btnAskForRegisters_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAskForRegisters.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        DapiSpeak("* Welcome to " & My.Settings.WelcomeTo & " *", 5000)
        Delay(TalkDelay)

        ' Repeat the host
        DapiSpeak("Your Host is " & My.Settings.PrizeDrawHost, 5000)
        Delay(TalkDelay)

        DapiSpeak("Please ESP me a " & ControlChars.Quote & My.Settings.RegisterSymbol & ControlChars.Quote & " to Register", 5000)
        btnGetRegisters.Select()
    End Sub
#End Region

#Region "Register Players"
    ''' <summary>
    ''' Collects registrations from text returned by DapiGetText. Each registered name is added to
    ''' ListView1, gets a confirmation through DapiESP, and is then written to "New Names.rbu".
    ''' </summary>
    Private Sub btnGetRegisters_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGetRegisters.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        btnAskForRegisters.Select()

        ' Read the RichTextBox
        Dim startstring As String = New String(ControlChars.NullChar, 32678)
        ' Uses the same null-filled string and length as btnStartGame_MouseClick.
        RichTextBox1.Text = DapiGetText(startstring, Len(startstring), 5000)

        Dim linestring As String

        ' Begin to look at the program
        For linenumber As Integer = (RichTextBox1.Lines.Length - 1) To 0 Step -1
            ' Lines are read newest first. The loop ends at the first stop marker it meets, so
            ' only lines below the latest marker are examined.
            linestring = RichTextBox1.Lines(linenumber)

            ' The register symbol is matched anywhere in the line, ignoring case under the current
            ' culture.
            Dim rIndex As Integer = linestring.IndexOf(My.Settings.RegisterSymbol, StringComparison.CurrentCultureIgnoreCase)

            ' The three Exit For checks below come before the symbol test, so a marker line ends
            ' the scan even if it also contains the symbol.
            Dim lindex1 As Integer = linestring.IndexOf("has been deleted from the list x")
            Dim lindex2 As Integer = linestring.IndexOf("<system>: From")
            Dim lindex3 As Integer = linestring.IndexOf("** Name Caller Hoster v1.05 by Zentrix **")

            If lindex1 <> -1 Then
                Exit For
            End If

            If lindex2 <> -1 Then
                Exit For
            End If

            If lindex3 <> -1 Then
                Exit For
            End If

            If rIndex <> -1 Then

                ' Lines starting "ESP to" match the symbol but are ignored. Only lines starting
                ' "ESP from" are used.
                If linestring.StartsWith("ESP to") Then

                ElseIf linestring.StartsWith("ESP from") Then

                    Dim wnameOriginal() As String = linestring.Split(":")
                    ' "ESP from " is 9 characters, so Substring(9) leaves the sender. For example,
                    ' "ESP from Sam: x" splits to "ESP from Sam", which becomes "Sam".
                    Dim wname As String = wnameOriginal(0).Substring(9)

                    Dim found As Boolean = False

                    ' The three loops check the new, called and winners lists. A name already in
                    ' any of them is not registered twice, even when it appears on several scanned
                    ' lines.
                    For i As Integer = 0 To ListView1.Items.Count - 1
                        If ListView1.Items(i).Text = wname Then
                            found = True
                            Exit For
                        End If
                    Next

                    For i As Integer = 0 To ListView2.Items.Count - 1
                        If ListView2.Items(i).Text = wname Then
                            found = True
                            Exit For
                        End If
                    Next

                    For i As Integer = 0 To ListView3.Items.Count - 1
                        If ListView3.Items(i).Text = wname Then
                            found = True
                            Exit For
                        End If
                    Next

                    If found = False Then
                        ' Add name to public list
                        ' Get the string to be transfered to the public list
                        Dim NameLVItem As New ListViewItem(wname)
                        ' Because the name is added here, a later line from the same sender in
                        ' this scan is caught by the duplicate check above.
                        ListView1.Items.Add(NameLVItem)

                        ' The ESP must be started with the name we are going to ESP to
                        DapiESP(wname, "You are registered! Good Luck ´", 5000)

                        ' Delay(ESPDelay) follows each DapiESP call before the scan goes on.
                        Delay(ESPDelay)

                    End If
                End If
            End If
        Next

        ' The header and the file are rewritten even when nothing new was found.
        ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count

        ' Write List View 1 contents to file
        Try
            ' File.CreateText overwrites the file. It then holds exactly the current ListView1
            ' names, each followed by "|". The relative path resolves against the current working
            ' directory.
            Dim sr1 As StreamWriter = File.CreateText("New Names.rbu")
            Dim Item As ListViewItem
            For Each Item In ListView1.Items
                sr1.WriteLine(Item.SubItems(0).Text & "|")
            Next
            sr1.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
#End Region

#Region "List Players"
    ''' <summary>
    ''' The empty check uses ListView1, but the names spoken come from "New Names.rbu". The
    ''' registration and DP handlers rewrite that file after every change to ListView1.
    ''' </summary>
    Private Sub btnListPlayers_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnListPlayers.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No names in the list!"
            Dim title As String = "Names not found!"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OK
            Dim result As DialogResult

            ' Displays the MessageBox.
            result = MessageBox.Show(message, title, buttons, MessageBoxIcon.Exclamation)
        Else

            DapiSpeak("Names on the List... ", 5000)

            Delay(TalkDelay)

            Try
                ' Read from the file
                Dim objReader As New System.IO.StreamReader("New Names.rbu")
                Dim mystr As String = ""
                ' Peek returns -1 at end of file, so an empty file speaks no names.
                Do While objReader.Peek() <> -1
                    mystr = objReader.ReadLine()
                    ' Each line is "Name|". Element 0 of the split is the name, so "Sam|" is
                    ' spoken as "Sam".
                    Dim array() As String = mystr.Split("|")
                    Dim name As String = array(0)
                    DapiSpeak(name, 5000)

                    Delay(TalkDelay)
                Loop
                objReader.Close()
            Catch ex As Exception
                MessageBox.Show("Error reading file." + ex.Message)
            End Try

            ' If reading fails, the error message is shown and these closing lines are still
            ' spoken.
            DapiSpeak("** End of List **", 5000)

            Delay(TalkDelay)

            ' The spoken count is ListView1.Items.Count, not the number of lines read from the
            ' file.
            Dim nOfEntries As Integer = ListView1.Items.Count
            DapiSpeak("Number of Names is " & nOfEntries, 5000)
        End If
    End Sub
#End Region

#Region "Disable Changing Width"
    ''' <summary>
    ''' Cancelling the event and resetting NewWidth to the current width keeps the column at its
    ''' width. The same is done for ListView2 and ListView3.
    ''' </summary>
    Private Sub ListView1_ColumnWidthChanging(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnWidthChangingEventArgs) Handles ListView1.ColumnWidthChanging
        e.Cancel = True
        e.NewWidth = ListView1.Columns(e.ColumnIndex).Width
    End Sub
    Private Sub ListView2_ColumnWidthChanging(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnWidthChangingEventArgs) Handles ListView2.ColumnWidthChanging
        e.Cancel = True
        e.NewWidth = ListView2.Columns(e.ColumnIndex).Width
    End Sub
    Private Sub ListView3_ColumnWidthChanging(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnWidthChangingEventArgs) Handles ListView3.ColumnWidthChanging
        e.Cancel = True
        e.NewWidth = ListView3.Columns(e.ColumnIndex).Width
    End Sub
#End Region

    ''' <summary>
    ''' Shows Form4 modally, blocking this form until the dialog closes.
    ''' </summary>
    Private Sub MacroSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MacroSettingsToolStripMenuItem.Click
        Form4.ShowDialog()
    End Sub

#Region "Voice Macros 1 - 16"
    ''' <summary>
    ''' Speaks the MacroOne setting one line at a time, with Delay(TalkDelay) after each line. The
    ''' same text is shown as this button's tooltip in Form1_Load.
    ''' </summary>
    Private Sub btnMacro1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro1.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        ' StringReader.ReadLine splits on line breaks. An empty setting yields Nothing at once, so
        ' nothing is spoken.
        Dim StringVar As New StringReader(My.Settings.MacroOne)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            ' A blank line inside the macro comes back as an empty string rather than Nothing, so
            ' it is still passed to DapiSpeak.
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same line-by-line playback as btnMacro1, using MacroTwo.
    ''' </summary>
    Private Sub btnMacro2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro2.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroTwo)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroThree.
    ''' </summary>
    Private Sub btnMacro3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro3.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroThree)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroFour.
    ''' </summary>
    Private Sub btnMacro4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro4.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroFour)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroFive.
    ''' </summary>
    Private Sub btnMacro5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro5.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroFive)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroSix.
    ''' </summary>
    Private Sub btnMacro6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro6.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroSix)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroSeven.
    ''' </summary>
    Private Sub btnMacro7_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro7.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroSeven)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroEight.
    ''' </summary>
    Private Sub btnMacro8_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro8.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroEight)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroNine.
    ''' </summary>
    Private Sub btnMacro9_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro9.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroNine)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroTen.
    ''' </summary>
    Private Sub btnMacro10_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro10.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroTen)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroEleven.
    ''' </summary>
    Private Sub btnMacro11_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro11.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroEleven)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroTwelve.
    ''' </summary>
    Private Sub btnMacro12_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro12.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroTwelve)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroThirteen.
    ''' </summary>
    Private Sub btnMacro13_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro13.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroThirteen)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroFourteen.
    ''' </summary>
    Private Sub btnMacro14_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro14.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroFourteen)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroFifteen.
    ''' </summary>
    Private Sub btnMacro15_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro15.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroFifteen)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub

    ''' <summary>
    ''' Same playback as btnMacro1, using MacroSixteen.
    ''' </summary>
    Private Sub btnMacro16_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro16.MouseClick
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay
        Dim StringVar As New StringReader(My.Settings.MacroSixteen)
        Do
            Dim ReadString As String = StringVar.ReadLine
            If ReadString Is Nothing Then
                Exit Do
            End If
            DapiSpeak(ReadString, 5000)
            Delay(TalkDelay)
        Loop
    End Sub
#End Region

    ''' <summary>
    ''' Toggles the menu check and TopMost together and saves "Yes" or "No", the same two values
    ''' Form1_Load reads at startup.
    ''' </summary>
    Private Sub AlwaysOnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysOnTopToolStripMenuItem.Click
        If AlwaysOnTopToolStripMenuItem.Checked = False Then
            AlwaysOnTopToolStripMenuItem.Checked = True
            Me.TopMost = True
            My.Settings.AlwaysOnTop = "Yes"
            My.Settings.Save()
        Else
            AlwaysOnTopToolStripMenuItem.Checked = False
            Me.TopMost = False
            My.Settings.AlwaysOnTop = "No"
            My.Settings.Save()
        End If

    End Sub

#Region "DP Caller"
    ''' <summary>
    ''' Calls one name per click: it picks a random entry from ListView1, moves it to ListView2,
    ''' announces it, and then rewrites both list files.
    ''' </summary>
    Private Sub btnDPCaller_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnDPCaller.MouseClick
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No names in the list to call!"
            Dim title As String = "Names not found!"
            Dim buttons As MessageBoxButtons = MessageBoxButtons.OK
            Dim result As DialogResult

            ' Displays the MessageBox.
            result = MessageBox.Show(message, title, buttons, MessageBoxIcon.Exclamation)
        Else

            TalkDelay = My.Settings.TalkDelay
            ESPDelay = My.Settings.ESPDelay

            ' The empty check above guarantees nOfEntries is at least 1 here, which Random.Next
            ' needs.
            Dim nOfEntries As Integer = ListView1.Items.Count
            Dim talkName As String

            Dim rnd As New Random
            ' Random.Next's upper bound is exclusive. With 3 names the index is 0, 1 or 2, so it
            ' always points at an existing item.
            Dim randomNumber As Integer = rnd.Next(0, nOfEntries)

            ' Determines the name to be called
            talkName = ListView1.Items(randomNumber).Text

            ' The name is copied to ListView2 before RemoveAt, while randomNumber still refers to
            ' it. For example, with [Ann, Bob, Cy] and index 1, Bob moves and ListView1 becomes
            ' [Ann, Cy].
            ListView2.Items.Add(talkName)
            ListView1.Items.RemoveAt(randomNumber)

            ' Trigger DP name call here
            DapiSpeak(talkName & ", you have been called!", 5000)

            Delay(TalkDelay)

            ' The private message is sent after the spoken call and its TalkDelay pause.
            DapiESP(talkName, "You have been called! ³", 5000)

            ' Write Listview 1 to file
            Try
                ' -------------------------------- WRITE FILERS --------------------------------'
                Dim sr1 As StreamWriter = File.CreateText("New Names.rbu")
                Dim Item As ListViewItem
                For Each Item In ListView1.Items
                    sr1.WriteLine(Item.SubItems(0).Text & "|")
                Next
                sr1.Close()
                ' The header is updated only after a successful write. If the write throws, the
                ' header keeps its old count. In the example, this header becomes "New Names  2".
                ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            ' Write Listview 2 to file
            Try
                ' -------------------------------- WRITE FILERS --------------------------------'
                Dim sr1 As StreamWriter = File.CreateText("Called.rbu")
                Dim Item As ListViewItem
                For Each Item In ListView2.Items
                    sr1.WriteLine(Item.SubItems(0).Text & "|")
                Next
                sr1.Close()
                ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub
#End Region

End Class
