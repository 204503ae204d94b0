' Menu handlers for the three name lists on Form1: ListView1 holds new names, ListView2 called
' names and ListView3 winners. They delete, move, reset and announce names, and each list header
' shows its item count, refreshed after every change. Each list is mirrored in its own .rbu file
' with one name per line plus a trailing pipe. A handler edits the ListView first and then
' rewrites the whole file from it, and Recover reads the files back in. Recover also restores the
' box caller's prize and button state from Boxes.rbu into Recover and pnlButtons, and the
' remaining handlers resize the window to show or hide the box caller and prize areas.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Main Window Controls"

    ''' <summary>
    ''' Deletes the selected New Names entries one at a time, asking Yes/No for each name. It then
    ''' rewrites New Names.rbu from whatever remains in ListView1, so the file matches the list.
    ''' </summary>
    Private Sub DeleteNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteNameToolStripMenuItem.Click 'Delete Name
        ' With nothing selected only the warning shows. The loop below then runs zero times, but
        ' the file is still rewritten from the unchanged list.
        If ListView1.SelectedItems.Count < 1 Then
            Dim msg, title As String, response As DialogResult
            msg = "No name is selected to delete!"   ' Define message.
            title = "No Selected Name!"    ' Define title.
            'Display message
            response = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ' Loop through all selected items and delete them.
        For Each item As ListViewItem In ListView1.SelectedItems
            Dim confirmString As String = "Are you sure you want to delete " + item.Text + "?"
            Dim caption = "Delete Player?"
            Dim result As DialogResult = MessageBox.Show(confirmString, caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                ' item.Text is still read after Remove, because taking the item out of the
                ' ListView does not clear its own text.
                item.Remove()
                DapiSpeak("x " & item.Text & " has been deleted from the list x", 5000)
                ' The header carries the live count, so three names left gives "New Names  3".
                ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count
            End If
        Next


        Try
            ' File.CreateText creates or truncates the file, so each save writes the full list.
            ' Every line is the name plus a pipe, e.g. "Alice|", which Recover splits on "|" to
            ' take field 0 back.
            Dim myWriter As StreamWriter = File.CreateText("New Names.rbu")
            For i = 0 To (ListView1.Items.Count - 1)
                Dim lvi As ListViewItem = ListView1.Items(i)
                myWriter.WriteLine(lvi.SubItems(0).Text + "|")
            Next
            myWriter.Close()
            ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Opens Form3 modally through its default instance, and the handler waits until it is closed.
    ''' </summary>
    Private Sub GeneralSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeneralSettingsToolStripMenuItem.Click
        Form3.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both About menu items open the same Form2 dialog modally.
    ''' </summary>
    Private Sub AboutNameCallerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutNameCallerToolStripMenuItem.Click
        Form2.ShowDialog()
    End Sub

    Private Sub AboutNameCallerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutNameCallerToolStripMenuItem1.Click
        Form2.ShowDialog()
    End Sub

#End Region

#Region "Player Commands"

    ''' <summary>
    ''' Moves confirmed names from Called (ListView2) to Winners (ListView3), then rewrites both
    ''' Called.rbu and Winners.rbu so the two files reflect the move.
    ''' </summary>
    Private Sub MoveToWinnersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveToWinnersToolStripMenuItem.Click
        If ListView2.SelectedItems.Count < 1 Then
            Dim msg, title As String, response As DialogResult
            msg = "No name is selected to move!"   ' Define message.
            title = "No Selected Name!"    ' Define title.
            'Display message
            response = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ' Loop through all selected items and move them.
        For Each item As ListViewItem In ListView2.SelectedItems
            Dim confirmString As String = "Are you sure you want to move " + item.Text + "?"
            Dim caption = "Move Name to Winners?"
            Dim result As DialogResult = MessageBox.Show(confirmString, caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.Yes Then
                'move to winners
                Dim copyrow As Integer = item.Index 'find the item's row in ListView2'
                ' Only the name text crosses over, because the Winners row is built as a new item
                ' from this string.
                Dim copyrowString As String = ListView2.Items(copyrow).SubItems(0).Text
                ListView3.Items.Add(copyrowString)
                ' The text is read before RemoveAt takes the row out of ListView2.
                ListView2.Items.RemoveAt(copyrow)
                DapiSpeak(item.Text & " has been moved to the Winners list.", 5000)
                ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count
                ListView3.Columns(0).Text = "Winners  " & ListView3.Items.Count
            End If
        Next

        'Save to Called.rbu
        Try
            ' The two saves sit in separate Try blocks, so a failure writing Called.rbu still lets
            ' Winners.rbu be written.
            Dim myWriter As StreamWriter = File.CreateText("Called.rbu")
            For i = 0 To (ListView2.Items.Count - 1)
                Dim lvi As ListViewItem = ListView2.Items(i)
                myWriter.WriteLine(lvi.SubItems(0).Text + "|")
            Next
            myWriter.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        'Save to Winners.rbu

        Try
            Dim myWriter As StreamWriter = File.CreateText("Winners.rbu")
            For i = 0 To (ListView3.Items.Count - 1)
                Dim lvi As ListViewItem = ListView3.Items(i)
                myWriter.WriteLine(lvi.SubItems(0).Text + "|")
            Next
            myWriter.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

#Region "Main Menu Controls"

    ''' <summary>
    ''' Rebuilds a session from the saved files. It appends each name file to its ListView, enables
    ''' the list commands, then restores the box caller from Boxes.rbu. Each file has its own Try,
    ''' so one missing file does not stop the others from loading.
    ''' </summary>
    Private Sub RecoverToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecoverToolStripMenuItem.Click

        'Read Settings
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        'Recover messages
        DapiSpeak("** Name Caller Hoster v1.05 by TalleTix **", 5000)
        Delay(TalkDelay)
        DapiSpeak("Recovering Name Caller... ", 5000)
        Delay(2)

        'Recover Players for ListView1
        Try
            ' Reads and writes use the bare file name, so both resolve against the working
            ' directory.
            Dim myReader = New StreamReader("New Names.rbu")
            Dim strLine = ""
            ' Peek returns -1 at the end of the stream, so an empty file adds no items.
            Do While myReader.Peek() <> -1
                strLine = myReader.ReadLine()
                Dim lvi As New ListViewItem()
                ' Each saved line is "name|", and splitting gives the name in field 0 and an empty
                ' field 1, so "Bob|" yields "Bob". A line without a pipe still yields the whole
                ' line as field 0.
                Dim spl As String() = strLine.Split("|"c)
                lvi.Text = spl(0)
                ' Items are appended, not replaced, so names already shown stay and the recovered
                ' ones follow them.
                ListView1.Items.Add(lvi)
            Loop
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        'Recover Players for ListView2
        Try
            Dim myReader = New StreamReader("Called.rbu")
            Dim strLine = ""
            Do While myReader.Peek() <> -1
                strLine = myReader.ReadLine()
                Dim lvi As New ListViewItem()
                Dim spl As String() = strLine.Split("|"c)
                lvi.Text = spl(0)
                ListView2.Items.Add(lvi)
            Loop
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        'Recover Players for ListView3
        Try
            Dim myReader = New StreamReader("Winners.rbu")
            Dim strLine = ""
            Do While myReader.Peek() <> -1
                strLine = myReader.ReadLine()
                Dim lvi As New ListViewItem()
                Dim spl As String() = strLine.Split("|"c)
                lvi.Text = spl(0)
                ListView3.Items.Add(lvi)
            Loop
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        'Read Player Lists
        btnStartGame.Enabled = False
        RecoverToolStripMenuItem.Enabled = False
        btnDPCaller.Enabled = True
        btnDPWinners.Enabled = True
        btnGetRegisters.Enabled = True
        btnAskForRegisters.Enabled = True
        btnListPlayers.Enabled = True
        ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count
        ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count
        ListView3.Columns(0).Text = "Winners  " & ListView3.Items.Count
        ' Only New Names is kept sorted. Called and Winners stay in insertion order, so they show
        ' names in the order they were called or moved.
        ListView1.Sorting = Windows.Forms.SortOrder.Ascending
        ListView2.Sorting = Windows.Forms.SortOrder.None
        ListView3.Sorting = Windows.Forms.SortOrder.None


        ' Declared outside the Try so the Catch can close the reader if the failure comes after it
        ' was opened.
        Dim fileReader As System.IO.StreamReader
        Try
        fileReader = New System.IO.StreamReader("Boxes.rbu")
        Dim CheckLine As String = fileReader.ReadLine
        ' The first line of Boxes.rbu holds at least nine fields split on "#": 0 the prize order
        ' list, 1 the prize names, 2 and 3 the ordered and random flags, 4 prizes active, 5
        ' enabled button names, 6 the caller flag, 7 the last button's text, 8 the last prize.
        ' A missing file or a shorter line is reported like the name files above, and the box
        ' caller is then left as it is.
        Dim CheckArray() As String = CheckLine.Split("#")
        ' Field 2 takes priority over field 3. The comma list in field 0 is loaded as ordered
        ' prizes when field 2 is true, as random prizes only when field 2 is false and field 3 is
        ' true, and not at all when both are false.
        If CheckArray(2) = True Then
            Recover.lstPrizeIndex.AddRange(CheckArray(0).Split(","))
            Recover.addPrizeFlag = CheckArray(2)
        ElseIf CheckArray(3) = True Then
            Recover.lstPrizeRandom.AddRange(CheckArray(0).Split(","))
            Recover.addPrizeRandomFlag = CheckArray(3)
        End If
        ' Field 4 sets the prize checkbox. The text box enable set here is switched off again
        ' further down once the restore reaches its end.
        If CheckArray(4) = True Then
            CheckBoxActivatePrizes.Checked = True
            RichTextBoxAddPrizes.Enabled = True
        Else
            CheckBoxActivatePrizes.Checked = False
            RichTextBoxAddPrizes.Enabled = False
        End If

        Dim ctrlButton As Button


        ' Walks the panel's controls from last to first, assigning each to a Button. Buttons whose
        ' text appears in field 5 are enabled. The one whose text equals field 7 becomes
        ' previousButton, with field 8 as previousPrize.
        For i As Integer = pnlButtons.Controls.Count - 1 To 0 Step -1
            ctrlButton = pnlButtons.Controls(i)
            ' Contains is a substring test against the whole field 5 text, not a match against
            ' separate items.
            If CheckArray(5).Contains(ctrlButton.Text) Then
                ctrlButton.Enabled = True
                ' The button's text is used as a color name, so a button labelled Red gets a red
                ' background on recovery.
                ctrlButton.BackColor = Color.FromName(ctrlButton.Text)

                ' This runs on each enabled button's pass, and it only changes the Black button's
                ' text color once that button's background is black.
                If btnBlack.BackColor = Color.Black Then btnBlack.ForeColor = SystemColors.ControlDarkDark

            Else
                ctrlButton.Enabled = False
            End If
            If ctrlButton.Text = CheckArray(7) Then
                Recover.previousButton = ctrlButton
                ' The panel gets ContextMenuStrip4 only when some button's text matches field 7.
                pnlButtons.ContextMenuStrip = ContextMenuStrip4
                Recover.previousPrize = CheckArray(8)
            End If
        Next

        RichTextBoxAddPrizes.Clear()
        ' Field 1 is a comma list of prize names, and each one becomes a text box line and an
        ' lstPrizes entry. For example, "TV,Bike" gives two lines and two entries.
        RichTextBoxAddPrizes.Lines = CheckArray(1).Split(",")
        Recover.lstPrizes.AddRange(CheckArray(1).Split(","))

        Recover.flagCaller = CheckArray(6)
        ' An exception before this point goes to the Catch, which closes the reader and leaves the
        ' buttons below unchanged.
        fileReader.Close()
        ' After a full box restore the start and add-prize controls are off, and calling, undo and
        ' reset are on.
        btnStartBoxCaller.Enabled = False
        btnCallBoxes.Enabled = True
        btnUndo.Enabled = True
        btnReset.Enabled = True
        btnAddPrizesInOrder.Enabled = False
        btnAddPrizesRandomly.Enabled = False
        RichTextBoxAddPrizes.Enabled = False
        Catch ex As Exception
            If fileReader IsNot Nothing Then fileReader.Close()
            MessageBox.Show(ex.Message)
        End Try

        DapiSpeak("Recovery Successful!", 5000)
    End Sub

    ''' <summary>
    ''' Both Exit items close the form.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Announces every winner by reading Winners.rbu line by line, pausing TalkDelay after each
    ''' name, then gives the count. The empty check and the final count come from ListView3, while
    ''' the names come from the file, which the handlers here rewrite after each change to that
    ''' list.
    ''' </summary>
    Private Sub ListWinnersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListWinnersToolStripMenuItem.Click

        'Read Settings
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        If ListView3.Items.Count = 0 Then
            Dim msg, title As String, response As DialogResult
            msg = "No names in the list!"   ' Define message.
            title = "Names not found!"    ' Define title.
            'Display message
            response = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Read Players from ListView3

        DapiSpeak("Winners on the List... ", 5000)
        Delay(TalkDelay)

        Dim LineCount As Integer
        Try
            'Read Players from Winners.rbu and speak them
            Dim myReader = New StreamReader("Winners.rbu")
            Dim strLine = ""
            Do While myReader.Peek() <> -1
                strLine = myReader.ReadLine()
                Dim spl As String() = strLine.Split("|"c)
                Dim name As String = spl(0)
                DapiSpeak(name, 5000)
                Delay(TalkDelay)
            Loop
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error reading file." & ex.Message)
        End Try

        DapiSpeak("** End of List **", 5000)
        Delay(TalkDelay)
        LineCount = ListView3.Items.Count
        DapiSpeak("Number of Winners is " & LineCount, 5000)

    End Sub

    ''' <summary>
    ''' Show and Hide store the choice in ShowHideWindow and save the settings at once, then resize
    ''' the window.
    ''' </summary>
    Private Sub ShowBoxCallerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowBoxCallerToolStripMenuItem.Click
        My.Settings.ShowHideWindow = "Yes"
        My.Settings.Save()
        LargeSize()
    End Sub

    Private Sub HideBoxCallerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideBoxCallerToolStripMenuItem.Click
        My.Settings.ShowHideWindow = "No"
        My.Settings.Save()
        SmallSize()
    End Sub

    ''' <summary>
    ''' The client height equals the settings group's top edge, so the group and everything below it
    ''' fall outside. For example, a group at (10, 300) sized 500x200 gives a 510x300 client area.
    ''' </summary>
    Public Sub SmallSize()
        HideBoxCallerToolStripMenuItem.Visible = False
        ShowBoxCallerToolStripMenuItem.Visible = True
        ShowPrizesToolStripMenuItem.Text = "Show Prizes"
        Me.ClientSize = New System.Drawing.Size(GroupBox_settings.Location.X + GroupBox_settings.Width, GroupBox_settings.Location.Y)
    End Sub

    Public Sub LargeSize()
        HideBoxCallerToolStripMenuItem.Visible = True
        ShowBoxCallerToolStripMenuItem.Visible = False
        ShowPrizesToolStripMenuItem.Text = "Show Prizes"

        ' Adds the group's height, so the same example gives 510x500 and shows the whole group.
        Me.ClientSize = New System.Drawing.Size(GroupBox_settings.Location.X + GroupBox_settings.Width, GroupBox_settings.Location.Y + GroupBox_settings.Height)
    End Sub

    Public Sub LargeSizePlus()
        HideBoxCallerToolStripMenuItem.Visible = True
        ShowBoxCallerToolStripMenuItem.Visible = False
        ShowPrizesToolStripMenuItem.Text = "Hide Prizes"

        ' 130 more pixels expose the area under the group, giving 510x630 in the same example. The
        ' menu text switches to Hide Prizes so the toggle handler can tell which state is showing.
        Me.ClientSize = New System.Drawing.Size(GroupBox_settings.Location.X + GroupBox_settings.Width, GroupBox_settings.Location.Y + GroupBox_settings.Height + 130)
    End Sub

    Private Sub ShowPrizesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowPrizesToolStripMenuItem.Click
        ' The menu item's text is the only record of whether the prize area is shown.
        If ShowPrizesToolStripMenuItem.Text = "Show Prizes" Then
            LargeSizePlus()
        Else
            LargeSize()
            ShowPrizesToolStripMenuItem.Text = "Show Prizes"
        End If
    End Sub

    ''' <summary>
    ''' Same delete flow as for New Names, applied to the Called list and saved to Called.rbu.
    ''' </summary>
    Private Sub DeleteNameToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteNameToolStripMenuItem1.Click
        If ListView2.SelectedItems.Count < 1 Then
            Dim msg, title As String, response As DialogResult
            msg = "No name is selected to delete!"   ' Define message.
            title = "No Selected Name!"    ' Define title.
            'Display message
            response = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ' Loop through all selected items and delete them.
        For Each item As ListViewItem In ListView2.SelectedItems
            Dim confirmString As String = "Are you sure you want to delete " + item.Text + "?"
            Dim caption = "Delete Player?"
            Dim result As DialogResult = MessageBox.Show(confirmString, caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                item.Remove()
                DapiSpeak("x " & item.Text & " has been deleted from the list x", 5000)
                ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count
            End If
        Next


        Try
            Dim myWriter As StreamWriter = File.CreateText("Called.rbu")
            For i = 0 To (ListView2.Items.Count - 1)
                Dim lvi As ListViewItem = ListView2.Items(i)
                myWriter.WriteLine(lvi.SubItems(0).Text + "|")
            Next
            myWriter.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns every called name to New Names, but only when Called has names and New Names is
    ''' empty. For example, 0 new and 12 called becomes 12 new and 0 called. Both files are then
    ''' rewritten, which leaves Called.rbu empty.
    ''' </summary>
    Private Sub ResetCalledNamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetCalledNamesToolStripMenuItem.Click

        If ListView2.Items.Count = 0 Then

            Dim msg, title As String, response As DialogResult
            msg = "No names to reset!"   ' Define message.
            title = "No Reset Names!"    ' Define title.
            'Display message
            response = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        ElseIf ListView1.Items.Count > 0 Then

            Dim msg, title As String, response As DialogResult
            msg = "All names have not been called!"   ' Define message.
            title = "All Names Not Called!"    ' Define title.
            'Display message
            response = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        'Read Players from ListView2
        For Each lvi As ListViewItem In ListView2.Items
            ' Only the text is copied into new items, so Clear can remove the originals
            ' afterwards.
            ListView1.Items.Add(lvi.Text)
        Next
        ListView2.Items.Clear()
        ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count
        ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count

        'Backup the original state of the list
        'Save to New Names.rbu
        Try
            Dim myWriter As StreamWriter = File.CreateText("New Names.rbu")
            For i = 0 To (ListView1.Items.Count - 1)
                Dim lvi As ListViewItem = ListView1.Items(i)
                myWriter.WriteLine(lvi.SubItems(0).Text + "|")
            Next
            myWriter.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        'Save to Called.rbu
        Try
            Dim myWriter As StreamWriter = File.CreateText("Called.rbu")
            For i = 0 To (ListView2.Items.Count - 1)
                Dim lvi As ListViewItem = ListView2.Items(i)
                myWriter.WriteLine(lvi.SubItems(0).Text + "|")
            Next
            myWriter.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        'Confirm reset.
        DapiSpeak("The Called list has been reset.", 5000)

    End Sub

    ''' <summary>
    ''' Same pattern as the winners listing, using ListView2 for the checks and Called.rbu for the
    ''' spoken names.
    ''' </summary>
    Private Sub ListCalledNamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListCalledNamesToolStripMenuItem.Click

        'Read Settings
        TalkDelay = My.Settings.TalkDelay
        ESPDelay = My.Settings.ESPDelay

        If ListView2.Items.Count = 0 Then
            Dim msg, title As String, response As DialogResult
            msg = "No names in the Called list!"   ' Define message.
            title = "Names not found!"    ' Define title.
            'Display message
            response = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Read Players from ListView2

        DapiSpeak("Called Names on the List... ", 5000)
        Delay(TalkDelay)

        Dim LineCount As Integer
        Try
            'Read Players from Called.rbu and speak them
            Dim myReader = New StreamReader("Called.rbu")
            Dim strLine = ""
            Do While myReader.Peek() <> -1
                strLine = myReader.ReadLine()
                Dim spl As String() = strLine.Split("|"c)
                Dim name As String = spl(0)
                DapiSpeak(name, 5000)
                Delay(TalkDelay)
            Loop
            myReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error reading file." & ex.Message)
        End Try

        DapiSpeak("** End of List **", 5000)
        Delay(TalkDelay)
        LineCount = ListView2.Items.Count
        DapiSpeak("Number of Called Names is " & LineCount, 5000)
    End Sub

#End Region

#Region "Winners Controls"

    ''' <summary>
    ''' Deletes confirmed Winners entries and rewrites Winners.rbu from ListView3. As with the other
    ''' lists, the file is rewritten even when nothing was selected.
    ''' </summary>
    Private Sub DeleteNameToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteNameToolStripMenuItem2.Click
        If ListView3.SelectedItems.Count < 1 Then
            Dim msg, title As String, response As DialogResult
            msg = "No name is selected to delete!"   ' Define message.
            title = "No Selected Name!"    ' Define title.
            'Display message
            response = MessageBox.Show(msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        ' Loop through all selected items and delete them.
        For Each item As ListViewItem In ListView3.SelectedItems
            Dim confirmString As String = "Are you sure you want to delete " + item.Text + "?"
            Dim caption = "Delete Player?"
            Dim result As DialogResult = MessageBox.Show(confirmString, caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = DialogResult.Yes Then
                item.Remove()
                DapiSpeak("x " & item.Text & " has been deleted from the list x", 5000)
                ListView3.Columns(0).Text = "Winners  " & ListView3.Items.Count
            End If
        Next

        Try
            Dim myWriter As StreamWriter = File.CreateText("Winners.rbu")
            For i = 0 To (ListView3.Items.Count - 1)
                Dim lvi As ListViewItem = ListView3.Items(i)
                myWriter.WriteLine(lvi.SubItems(0).Text + "|")
            Next
            myWriter.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

#End Region

End Class
