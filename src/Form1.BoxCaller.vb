Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Makes a recovery variables for our box caller
    Public Class Recover
        ''' <summary>
        ''' Recover holds Shared state, one copy for the whole program, that WriteOnFile saves for
        ''' resuming.
        ''' </summary>
        Public Shared chkboxFlag As Boolean 'Checks if the CheckBox is active and raises the flag
        Public Shared lstPrizeIndex As New List(Of String) 'Makes a list that stores Names with their input order
        Public Shared lstPrizeRandom As New List(Of String) 'Makes a list that stores Names randomly as they are input
        Public Shared lstPrizes As New List(Of String) 'Makes a list that stores the initial input of Names
        Public Shared addPrizeFlag As Boolean = False 'Checks the button on/off to determine if names are input in order
        Public Shared addPrizeRandomFlag As Boolean = False 'Checks the button on/off to determine if names are input randomly
        Public Shared previousButton As Button 'Stores the previous button pressed incase the show is interrupted and needs to be recovered
        Public Shared previousPrize As String 'Stores the previous prize selected incase the show is interrupted and needs to be recovered
        Public Shared flagCaller As Boolean = False 'Checks the flag that determines when the boxes are called
    End Class

    Private Sub Call6NamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Call6NamesToolStripMenuItem.Click 'Calls 6 random names
        If ListView1.Items.Count = 0 Then 'Check to see if there are names in the ListView1 box

            Dim message As String = "No names in the list to call!"
            Dim title As String = "Names not found!"
            Dim dlgresult As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else

            ' Six names are removed below, so at least six must be present.
            If ListView1.Items.Count >= 6 Then 'Check to see if there are enough names in the ListView1 box
                'Begin calling name
                Dim count As Integer
                For count = 0 To 5
                    TalkDelay = My.Settings.TalkDelay 'Read the current state (delay) of TalkDelay from Properties
                    ESPDelay = My.Settings.ESPDelay 'Read the current state (delay) of ESPDelay from Properties
                    Dim nOfEntries As Integer = ListView1.Items.Count 'Get Current count and store it in nOfEntries variable
                    Dim rnd As New Random
                    Dim randomNumber As Integer
                    ' The upper bound of Next is exclusive, so the index stays inside the list.
                    ' With nOfEntries = 10 it gives 0 to 9.
                    randomNumber = rnd.Next(0, nOfEntries) 'Generate a random number, minimum is 0 and maximum is whatever nOfEntries is
                    Dim talkName As String = ListView1.Items(randomNumber).Text 'Store the List box 1 Item in talkName variable
                    ListView2.Items.Add(talkName) 'Add the item to the List box 2
                    ListView1.Items.RemoveAt(randomNumber) 'After adding the item in Listbox 2, Remove that added Item from List box 1
                    DapiSpeak(talkName & ", you have been called!", 5000) 'Call out name
                    Delay(TalkDelay)
                    DapiESP(talkName, "You have been called! ³", 5000)  'Call out name
                    Delay(TalkDelay)
                Next count
                'End calling names
                'Backup system starts Here
                Try 'Read each Item from ListView box and save it in a text file incase of a crash
                    ' CreateText overwrites the file in the current working directory. Each
                    ' remaining name goes on its own line followed by "|".
                    Dim sw As StreamWriter = File.CreateText("New Names.rbu")

                    For i As Integer = 0 To ListView1.Items.Count - 1
                        Dim Item As ListViewItem
                        Item = ListView1.Items(i)
                        sw.WriteLine(Item.SubItems(0).Text & "|") 'Writes it in the file
                    Next
                    sw.Close()
                    ' For example, "New Names  14" when 14 names remain.
                    ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                Try 'Read each Item from ListView box and save it in a text file incase of a crash
                    ' The Called list, saved in the same one-name-per-line, "|"-terminated form.
                    Dim sw As StreamWriter = File.CreateText("Called.rbu")

                    For j As Integer = 0 To ListView2.Items.Count - 1
                        Dim Item As ListViewItem
                        Item = ListView2.Items(j)
                        sw.WriteLine(Item.SubItems(0).Text & "|") 'Writes it in the file
                    Next
                    sw.Close()
                    ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                'Backup system ENDS Here
            Else
                Dim message As String = "Not enough names in the list to call!"
                Dim title As String = "Not Enough Names!"
                Dim dlgresult As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        End If
    End Sub

    Private Sub CallFinalResetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CallFinalResetToolStripMenuItem.Click
        If ListView1.Items.Count = 0 Then 'Check to see if there are names in the ListView1 box

            Dim message As String = "No names in the list to call!"
            Dim title As String = "Names not found!"
            Dim dlgresult As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else
            If ListView1.Items.Count >= 1 Then 'Check to see if there is at least one name in the ListView1 box

                ' Emptied first so ListView4 holds only this draw.
                ListView4.Items.Clear() 'Clears ListView 4's Items and sets it to 0

                'Begin calling name
                Dim count As Integer
                ' The upper bound is evaluated once, when the loop starts, so the loop runs once
                ' per name even though each pass removes one. Every name left in ListView1 gets
                ' drawn.
                For count = 0 To ListView1.Items.Count - 1
                    TalkDelay = My.Settings.TalkDelay 'Read the current state (delay) of TalkDelay from Properties
                    ESPDelay = My.Settings.ESPDelay 'Read the current state (delay) of ESPDelay from Properties
                    Dim nOfEntries As Integer = ListView1.Items.Count 'Get Current count and store it in nOfEntries variable
                    Dim rnd As New Random
                    Dim randomNumber As Integer
                    randomNumber = rnd.Next(0, nOfEntries) 'Generate a random number, minimum is 0 and maximum is whatever nOfEntries is
                    Dim talkName As String = ListView1.Items(randomNumber).Text 'Store the List box 1 Item in talkName variable
                    ListView4.Items.Add(talkName) 'Add the item to the List box 4
                    ListView1.Items.RemoveAt(randomNumber) 'After adding the item in Listbox 4, Remove that added Item from List box 1
                    DapiSpeak(talkName & ", you have been called!", 5000) 'Call out name
                    Delay(TalkDelay)
                    DapiESP(talkName, "You have been called! ³", 5000)  'Call out name
                    Delay(TalkDelay)
                Next
                'All items from Called get placed in Not Called Big list below
                For Each Item As ListViewItem In ListView2.Items 'Add remaining called to left list
                    ListView1.Items.Add(Item.Text)
                Next
                ListView2.Items.Clear() 'Clear Right list
                'Place Items from called list into Called List
                For Each Item As ListViewItem In ListView4.Items
                    ListView2.Items.Add(Item.Text)
                Next Item
                ListView4.Items.Clear() 'Clear the temporary list
                'End calling names
                ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count()
                ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count()
                'Backup system starts Here
                Try 'Read each Item from ListView box and save it in a text file incase of a crash
                    Dim sw As StreamWriter = File.CreateText("New Names.rbu")

                    For i As Integer = 0 To ListView1.Items.Count - 1
                        Dim Item As ListViewItem
                        Item = ListView1.Items(i)
                        sw.WriteLine(Item.SubItems(0).Text & "|") 'Writes it in the file
                    Next
                    sw.Close()
                    ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                Try 'Read each Item from ListView box and save it in a text file incase of a crash
                    Dim sw As StreamWriter = File.CreateText("Called.rbu")

                    For j As Integer = 0 To ListView2.Items.Count - 1
                        Dim Item As ListViewItem
                        Item = ListView2.Items(j)
                        sw.WriteLine(Item.SubItems(0).Text & "|") 'Writes it in the file
                    Next
                    sw.Close()
                    ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count()
                    ' Inside the Try, so the announcement is skipped if writing Called.rbu fails.
                    DapiSpeak("The Called list has been reset.", 5000) 'Reads out Call names have been reset.
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                'Backup system ENDS Here
            End If
        End If
    End Sub

    Private Sub btnStartBoxCaller_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnStartBoxCaller.MouseClick
        TalkDelay = My.Settings.TalkDelay 'Read the current state (delay) of TalkDelay from Properties
        ESPDelay = My.Settings.ESPDelay 'Read the current state (delay) of ESPDelay from Properties
        'Makes a blank text file incase the file is missing and recover variables become empty
        Dim sw As StreamWriter = File.CreateText("Boxes.rbu")
        sw.Close()
        RecoverToolStripMenuItem.Enabled = False 'Disables Recover Function incase it was selected
        ' TabIndex is used as a marker. Reset sets it to 100, and any box click that is not
        ' refused sets it to 101. It records that a box was clicked, not that one is still
        ' coloured.
        If pnlButtons.TabIndex = 100 Then
            'Checks to see if you have selected a prize in the module and if not, flags forcing you to select one
            Dim message As String = "Please select your Boxes!"
            Dim title As String = "Select Boxes!"
            Dim dlgresult As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else 'Prize Selected
            btnStartBoxCaller.Enabled = False 'Disables Packing Button after starting the caller
            DapiSpeak("** Box Caller v1.05 by TalleTix **", 5000) 'Reads out Box Caller v1.05 by TalleTix
            Delay(TalkDelay) 'Pause
            DapiSpeak("Packing Boxes - Please Wait... ", 5000) 'Reads out Packing Boxes Please Wait
            Delay(2)
            btnCallBoxes.Enabled = True 'Enables the Call Boxes button for the caller
            btnUndo.Enabled = False 'Disables the Undo Box button for the caller
            btnReset.Enabled = False 'Disables the Reset button for the caller
            btnStartGame.Select()            'Focuses off of caller boxes removing the red dotted outline
            Dim counter As String = ""
            Dim prizeIndex As Integer = -1
            ' Walks the panel from its last control to its first. DirectCast requires every
            ' control in pnlButtons to be a Button. prizeIndex numbers the coloured boxes in this
            ' walk order, so the first coloured box reached gets 0.
            For control As Integer = pnlButtons.Controls.Count - 1 To 0 Step -1
                Dim btn As Button = DirectCast(pnlButtons.Controls.Item(control), Button)
                If btn.BackColor = SystemColors.Control Then 'Checks to see if button colors have been changed
                    'If not they get disabled
                    btn.Enabled = False
                Else
                    'If they are of a different color the following is done
                    counter &= btn.Text & ", "
                    prizeIndex += 1
                    ' Stored as "name:index", for example "Red:0". The index picks the line of
                    ' RichTextBoxAddPrizes read at the in-order prize lookup.
                    Recover.lstPrizeIndex.Add(btn.Text & ":" & prizeIndex) 'Adds names in Recover Variable
                End If
            Next control
            ' TrimEnd() removes the trailing space and TrimEnd(",") the comma. "Red, Blue, "
            ' becomes "Red, Blue".
            counter = counter.TrimEnd.TrimEnd(",")
            DapiSpeak("Boxes Packed - " & counter, 5000) 'Reads Out the Prizes the player will select from
            WriteOnFile() 'Starts the procedure to write our save
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all twelve boxes. Each button's Text must be a colour name Color.FromName
    ''' understands.
    ''' </summary>
    Private Sub btnRed_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRed.MouseClick, btnBlue.MouseClick, btnWhite.MouseClick, btnGreen.MouseClick, btnYellow.MouseClick, btnPink.MouseClick, btnPurple.MouseClick, btnOrange.MouseClick, btnSilver.MouseClick, btnGold.MouseClick, btnBlack.MouseClick, btnBrown.MouseClick
        'Applies to all the buttons applying just the one sub to reduce code
        If btnCallBoxes.Enabled = True Then 'If Call boxes is enbaled the following message pops thus forcing you to choose boxes before packing the said boxes
            Dim message As String = "Please Call Boxes!"
            Dim title As String = "Call Boxes!"
            Dim dlgresult As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim btnSender As Button = CType(sender, Button) 'Read the button Sender
            Dim counter As Integer = 0
            'Loop to retrieve the data from the button used
            For control As Integer = pnlButtons.Controls.Count - 1 To 0 Step -1
                Dim btn As Button = DirectCast(pnlButtons.Controls.Item(control), Button)
                If btn.BackColor = SystemColors.Control Then
                Else
                    counter += 1 'Increments the button Current count
                End If
            Next control
            ' flagCaller is True between pressing Call Boxes and picking a box. Then a click picks
            ' a prize; otherwise a click toggles the box colour during setup.
            If Recover.flagCaller = True Then 'when the flag is activated by pressing Call Boxes we will reach this part
                'Reads the box of the prize the player chooses as the prizes get called out from the rich text box
                Dim readNamePrize As String = ""
                ' If neither prize flag is set, readNamePrize stays empty.
                If Not Recover.addPrizeFlag Then 'If we select the add prizes randomly we follow 
                    If Recover.addPrizeRandomFlag Then
                        Dim rand As New Random
                        ' The pool must hold at least one prize. Next(0, 0) returns 0, and
                        ' indexing an empty list throws.
                        Dim indexNumberRandom As Integer = rand.Next(0, Recover.lstPrizeRandom.Count())
                        readNamePrize = Recover.lstPrizeRandom(indexNumberRandom)
                        ' Remove drops only the first equal string, so with duplicate prize names
                        ' one copy stays in the pool.
                        Recover.lstPrizeRandom.Remove(readNamePrize)
                        Recover.previousPrize = readNamePrize
                    End If
                Else
                    For Each entry As String In Recover.lstPrizeIndex
                        ' Matches by substring, so no box text may be contained in another; the
                        ' current twelve colour names are not. When several entries match, the
                        ' last one wins.
                        If entry.Contains(btnSender.Text) Then
                            Dim label() As String = entry.Split(":")
                            Dim indexNumber As Integer = CInt(label(1))
                            ' The prize box must hold at least index + 1 lines here, or
                            ' Lines(indexNumber) throws.
                            readNamePrize = RichTextBoxAddPrizes.Lines(indexNumber)
                        End If
                    Next
                End If
                ' The prize is read out only when prizes are switched on.
                If Not CheckBoxActivatePrizes.Checked = True Then
                    DapiSpeak("You have selected the " & btnSender.Text & " Box", 5000) 'calls out the selected color box
                    btnCallBoxes.Enabled = True
                    btnUndo.Enabled = True
                Else
                    DapiSpeak("You have selected the " & btnSender.Text & " Box - " & readNamePrize, 5000) 'calls out the selected color box
                    btnCallBoxes.Enabled = True
                    btnUndo.Enabled = True
                End If
                ' An uncoloured box is disabled at the next Call Boxes, so a picked box stays out
                ' of later rounds.
                btnSender.Enabled = False 'has the selected box disable thus repacking the box
                Recover.flagCaller = False 'Resets the flag until further calls
                ' Kept so Undo can restore this box.
                Recover.previousButton = btnSender 'SENDS THE SENDER OF THE BUTTON Store in Recover Variable for Undo
                pnlButtons.ContextMenuStrip = ContextMenuStrip4 'puts a special right click in place to undo the last called box
                ' Clearing the colour marks the box as no longer in play.
                btnSender.BackColor = SystemColors.Control
            Else
                ' A box can be coloured only while the coloured count is below the number of prize
                ' lines. With 3 lines and 3 coloured boxes the click is refused, even a click
                ' meant to clear a colour. With an empty prize box no box can be coloured.
                If counter < RichTextBoxAddPrizes.Lines.Count() Then 'If the count is less than the amount of names in the list the game proceeds
                    ' Color.FromName keeps the name, so a box coloured from its own text has
                    ' BackColor.Name equal to its Text. A second click on it clears the colour.
                    If Not btnSender.BackColor.Name = btnSender.Text Then 'When you check to see if this is true you can't select the same colored previously selected box
                        btnSender.BackColor = Color.FromName(btnSender.Text)
                        ' Black text on a black box would not show.
                        If btnBlack.BackColor = Color.Black Then 'specifically the black box is forced to a darker tone 
                            'due to the text and ForeColor being the same color, this spot helps with the tuning in a way
                            btnBlack.ForeColor = SystemColors.ControlDarkDark
                        End If
                    Else
                        btnSender.BackColor = SystemColors.Control
                    End If
                Else
                    Dim message As String = "All Boxes Have Been Added!"
                    Dim title As String = "All Boxes Added!"
                    Dim dlgresult As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
            pnlButtons.TabIndex = 101
            ListView1.Focus()
            ' The save is rewritten after every box click.
            WriteOnFile() 'Starts the procedure to write our save
        End If
    End Sub

    Private Sub btnCallBoxes_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCallBoxes.MouseClick
        btnCallBoxes.Enabled = False 'disables the Call Boxes button upon press
        btnReset.Enabled = True 'enables the reset button once the Call Boxes button gets pressed
        Dim counter As String = ""
        ' Uncoloured boxes, including boxes already picked, are disabled before the remaining ones
        ' are read out.
        For control As Integer = pnlButtons.Controls.Count - 1 To 0 Step -1
            Dim btn As Button = DirectCast(pnlButtons.Controls.Item(control), Button)
            If btn.BackColor = SystemColors.Control Then
                'Read through the pnlButtons on the Current Form; a box without a color gets disabled
                btn.Enabled = False
            Else
                'If it has a color the following is applied
                counter &= btn.Text & ", " 'reads the name of the button and stores it
            End If
        Next control
        ' The same trimming as in packing; an empty result means no coloured box is left.
        counter = counter.TrimEnd.TrimEnd(",") 'once all the items are taken the trimend in this section checks
        'to see if there is anything other than a comma
        'Once package got packed with extra comma the trimend(",") gets rid of any stray commas and delimeters if integrated.
        If Not counter = "" Then ' If to see if anything is commpared it goes
            DapiSpeak("Please Choose from the Following Colored Boxes... ", 5000) 'reads out the following
            ' TalkDelay holds the value last read from settings and is 0 before any read.
            Delay(TalkDelay)
            DapiSpeak(counter, 5000) 'and reads out any box that has not been selected as pre determined by the player
            Recover.flagCaller = True 'Raises the flag to start the caller portion of the box caller
        Else
            DapiSpeak("All Boxes Have Been Called.", 5000) 'reads out that all boxes have been called
            Dim message As String = "All Boxes Have Been Called!"
            Dim title As String = "All Boxes Called!"
            Dim dlgresult As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub btnCallBoxesEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCallBoxesEnable.Click
        'Activates the caller to enable it to call prizes and register the chosen prize
        btnCallBoxes.Enabled = True
    End Sub

    ''' <summary>
    ''' The same body as btnUndo_Click; a change to one must be made in the other. With no box
    ''' picked yet, previousButton is Nothing and the exception is shown in a message box.
    ''' </summary>
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        Try
            'Stores the previous button in the recover sub and enables the button
            Recover.previousButton.Enabled = True
            Recover.previousButton.BackColor = Color.FromName(Recover.previousButton.Text) 'reverts the button to its box color
            If btnBlack.BackColor = Color.Black Then
                btnBlack.ForeColor = SystemColors.ControlDarkDark
            End If
            pnlButtons.ContextMenuStrip = Nothing
            Dim message As String = "The " + Recover.previousButton.Text + " Box has been reset."
            DapiSpeak(message, 5000) 'reads out the box thas has been redone
            ' While Call Boxes is enabled, box clicks are refused until it is pressed again.
            btnCallBoxes.Enabled = True
            btnUndo.Enabled = False
            Recover.flagCaller = True
            'stores the previous prize so that the names are used through out the calling procedure
            Recover.lstPrizeRandom.Add(Recover.previousPrize)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The same body as UndoToolStripMenuItem_Click; keep the two in step.
    ''' </summary>
    Private Sub btnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndo.Click
        Try
            'Stores the previous button in the recover sub and enables the button
            Recover.previousButton.Enabled = True
            Recover.previousButton.BackColor = Color.FromName(Recover.previousButton.Text) 'reverts the button to its box color
            If btnBlack.BackColor = Color.Black Then
                btnBlack.ForeColor = SystemColors.ControlDarkDark
            End If
            pnlButtons.ContextMenuStrip = Nothing
            Dim message As String = "The " + Recover.previousButton.Text + " Box has been reset."
            DapiSpeak(message, 5000) 'reads out the box thas has been redone
            btnCallBoxes.Enabled = True
            btnUndo.Enabled = False
            Recover.flagCaller = True
            'stores the previous prize so that the names are used through out the calling procedure
            Recover.lstPrizeRandom.Add(Recover.previousPrize)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only flagCaller and the random prize pool are reset here. The pool is refilled from
    ''' lstPrizes, so the next round can draw every prize again. The other Recover lists, prize
    ''' flags, previousButton and previousPrize keep their values.
    ''' </summary>
    Private Sub btnReset_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnReset.MouseClick
        Try
            Recover.flagCaller = False 'resets the name calling flag
            Recover.lstPrizeRandom.Clear()
            Recover.lstPrizeRandom.AddRange(Recover.lstPrizes)
            btnStartBoxCaller.Enabled = True 'enables the pack boxes button
            btnCallBoxes.Enabled = False 'disables the call boxes
            btnUndo.Enabled = False 'disables the undo box button
            btnReset.Enabled = False 'disables the reset button
            ' Back to 100, so Pack Boxes asks for boxes again.
            pnlButtons.TabIndex = 100  'resets the tab index 

            btnPink.Enabled = True 'Enables the buttons once again and resets the color back to normal
            btnPink.BackColor = SystemColors.Control
            btnPink.UseVisualStyleBackColor = True

            btnWhite.Enabled = True
            btnWhite.BackColor = SystemColors.Control
            btnWhite.UseVisualStyleBackColor = True

            btnBlue.Enabled = True
            btnBlue.BackColor = SystemColors.Control
            btnBlue.UseVisualStyleBackColor = True

            btnRed.Enabled = True
            btnRed.BackColor = SystemColors.Control
            btnRed.UseVisualStyleBackColor = True

            btnYellow.Enabled = True
            btnYellow.BackColor = SystemColors.Control
            btnYellow.UseVisualStyleBackColor = True

            btnGreen.Enabled = True
            btnGreen.BackColor = SystemColors.Control
            btnGreen.UseVisualStyleBackColor = True

            btnBlack.Enabled = True
            btnBlack.BackColor = SystemColors.Control
            ' Undoes the darker text given to the black box while it was coloured.
            btnBlack.ForeColor = SystemColors.ControlText
            btnBlack.UseVisualStyleBackColor = True

            btnGold.Enabled = True
            btnGold.BackColor = SystemColors.Control
            btnGold.UseVisualStyleBackColor = True

            btnSilver.Enabled = True
            btnSilver.BackColor = SystemColors.Control
            btnSilver.UseVisualStyleBackColor = True

            btnOrange.Enabled = True
            btnOrange.BackColor = SystemColors.Control
            btnOrange.UseVisualStyleBackColor = True

            btnPurple.Enabled = True
            btnPurple.BackColor = SystemColors.Control
            btnPurple.UseVisualStyleBackColor = True

            btnBrown.Enabled = True
            btnBrown.BackColor = SystemColors.Control
            btnBrown.UseVisualStyleBackColor = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Prize entry is only possible while prizes are switched on; the choice is kept in chkboxFlag
    ''' for the save.
    ''' </summary>
    Private Sub CheckBoxActivatePrizes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxActivatePrizes.CheckedChanged

        If CheckBoxActivatePrizes.Checked = True Then
            RichTextBoxAddPrizes.Enabled = True
            btnAddPrizesInOrder.Enabled = True
            btnAddPrizesRandomly.Enabled = True
            Recover.chkboxFlag = True
        Else
            RichTextBoxAddPrizes.Enabled = False
            btnAddPrizesInOrder.Enabled = False
            btnAddPrizesRandomly.Enabled = False
            Recover.chkboxFlag = False
        End If
        RichTextBoxAddPrizes.Focus()
    End Sub

    Private Sub btnAddPrizesInOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPrizesInOrder.Click
        ' Blank lines are dropped and written back, so prize line numbers match the box indexes
        ' without gaps.
        Dim lines As New List(Of String)
        For Each line As String In RichTextBoxAddPrizes.Lines
            If Not line.Trim() = "" Then
                lines.Add(line)
            End If
        Next
        RichTextBoxAddPrizes.Lines = lines.ToArray()

        ' At most 12 prizes, one for each box.
        If RichTextBoxAddPrizes.Lines.Count <= 12 Then
            Recover.addPrizeFlag = True
            Recover.addPrizeRandomFlag = False
            Recover.lstPrizes.Clear()
            For Each prize As String In RichTextBoxAddPrizes.Lines
                Recover.lstPrizes.Add(prize)
            Next
            WriteOnFile()
            RichTextBoxAddPrizes.Enabled = False
            btnAddPrizesInOrder.Enabled = False
            btnAddPrizesRandomly.Enabled = False
        Else
            Dim message As String = "You have reached the maximum 12 prizes!"
            Dim title As String = "Maximum 12 Prizes!"
            Dim dlgresult As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub btnAddPrizesRandomly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPrizesRandomly.Click
        ' Blank lines are dropped and written back before the prizes are stored.
        Dim lines As New List(Of String)
        For Each line As String In RichTextBoxAddPrizes.Lines
            If Not line.Trim() = "" Then
                lines.Add(line)
            End If
        Next
        RichTextBoxAddPrizes.Lines = lines.ToArray()

        If RichTextBoxAddPrizes.Lines.Count <= 12 Then
            Recover.addPrizeRandomFlag = True
            Recover.addPrizeFlag = False
            Recover.lstPrizeRandom.Clear()
            Recover.lstPrizes.Clear()
            For Each prize As String In RichTextBoxAddPrizes.Lines
                ' Random mode fills both lists afresh. lstPrizeRandom shrinks as prizes are
                ' picked, while lstPrizes keeps the full list for the save.
                Recover.lstPrizeRandom.Add(prize)
                Recover.lstPrizes.Add(prize)
            Next
            WriteOnFile()
            RichTextBoxAddPrizes.Enabled = False
            btnAddPrizesInOrder.Enabled = False
            btnAddPrizesRandomly.Enabled = False
        Else
            Dim message As String = "You have reached the maximum 12 prizes!"
            Dim title As String = "Maximum 12 Prizes!"
            Dim dlgresult As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Saves the box game as one line in Boxes.rbu, overwriting the file. Fields are separated by
    ''' "#" in this order: prize pool, full prize list, addPrizeFlag, addPrizeRandomFlag,
    ''' chkboxFlag, enabled box names, flagCaller, previous box, previous prize. For example:
    ''' "Red:0,Blue:1#TV,Car#True#False#True#Blue,Red#False#Red#".
    ''' </summary>
    Private Sub WriteOnFile()
        Dim sw As New StreamWriter("Boxes.rbu")
        Dim output As String = ""
        ' In order mode the pool is lstPrizeIndex and in random mode it is lstPrizeRandom. When
        ' neither flag is set the first field is empty. A prize holding a comma or "#" cannot be
        ' told apart from the separators.
        If Recover.addPrizeFlag Then
            For Each item As String In Recover.lstPrizeIndex
                output &= item & ","
            Next
        ElseIf Recover.addPrizeRandomFlag Then
            For Each item As String In Recover.lstPrizeRandom
                output &= item & ","
            Next
        End If
        ' TrimEnd removes every trailing comma, including one ending the last prize.
        output = output.TrimEnd(",") & "#"
        For Each item As String In Recover.lstPrizes
            output &= item & ","
        Next
        output = output.TrimEnd(",") & "#" & Recover.addPrizeFlag & "#" & Recover.addPrizeRandomFlag & "#" & Recover.chkboxFlag & "#"
        ' Only enabled boxes are saved, in last-to-first panel order.
        For control As Integer = pnlButtons.Controls.Count - 1 To 0 Step -1
            Dim btn As Button = DirectCast(pnlButtons.Controls(control), Button)
            If btn.Enabled Then
                output &= btn.Text & ","
            End If
        Next control
        'Trim last ,
        If Not Recover.previousButton Is Nothing Then
            output = output.TrimEnd(",") & "#" & Recover.flagCaller & "#" & Recover.previousButton.Text & "#" & Recover.previousPrize
        Else
            ' The empty field keeps the "##" so the record always has the same number of "#"
            ' fields.
            output = output.TrimEnd(",") & "#" & Recover.flagCaller & "##" & Recover.previousPrize
        End If
        sw.WriteLine(output)
        sw.Close()
    End Sub
End Class
