''' <summary>Jobs 19 and 20, and job 13 with a saved box game: the box caller and its prizes.</summary>
Public Class BoxCallerTest
    Inherits FormTest

    ''' <summary>Prizes TV and Car in order; Red and Blue coloured, packed and called.</summary>
    Private Sub PackRedAndBlueWithPrizesInOrder()
        ' Prizes are switched on before they are added; with the box unchecked a picked box is
        ' announced without a prize, as a later test checks.
        Form.CheckBoxActivatePrizes.Checked = True
        Form.RichTextBoxAddPrizes.Text = "TV" & vbLf & "Car"
        ' Adding in order gives the first coloured box the first prize, so Red gets TV and Blue
        ' gets Car, as the announcement and the saved "Red:0,Blue:1" show.
        Form.btnAddPrizesInOrder.PerformClick()
        MouseClick(Form.btnRed)
        MouseClick(Form.btnBlue)
        ' Starting the caller packs the coloured boxes, and calling them then lists the colours to
        ' choose from.
        MouseClick(Form.btnStartBoxCaller)
        MouseClick(Form.btnCallBoxes)
    End Sub

    <Fact>
    Public Sub BoxCallerPacksCallsAndAnnouncesThePickedBoxWithItsPrize()
        PackRedAndBlueWithPrizesInOrder()
        ' A click on a packed box after the call picks it: Blue is announced with its prize and
        ' then disabled.
        MouseClick(Form.btnBlue)
        Assert.Equal({"Host: ** Box Caller v1.05 by TalleTix **", "Host: Packing Boxes - Please Wait... ",
                      "Host: Boxes Packed - Red, Blue", "Host: Please Choose from the Following Colored Boxes... ",
                      "Host: Red, Blue", "Host: You have selected the Blue Box - Car"}, ChatLines())
        Assert.False(Form.btnBlue.Enabled)
        Assert.False(Form.btnGreen.Enabled)
        Assert.True(Form.btnUndo.Enabled)
        ' The whole first line of Boxes.rbu is pinned, in '#'-separated fields starting with each
        ' coloured box and its prize index, so any change to that format must change this text
        ' too.
        Assert.Equal("Red:0,Blue:1#TV,Car#True#False#True#Red#False#Blue#", File.ReadAllLines("Boxes.rbu")(0))
        MouseClick(Form.btnReset)
        Assert.True(Form.btnBlue.Enabled)
        Assert.Equal(SystemColors.Control, Form.btnRed.BackColor)
        Assert.True(Form.btnStartBoxCaller.Enabled)
        ' After Reset, calling stays off until btnCallBoxesEnable turns it on.
        Assert.False(Form.btnCallBoxes.Enabled)
        Form.btnCallBoxesEnable.PerformClick()
        Assert.True(Form.btnCallBoxes.Enabled)
    End Sub

    <Fact>
    Public Sub RecoverRestoresTheSavedBoxGame()
        PackRedAndBlueWithPrizesInOrder()
        MouseClick(Form.btnBlue)
        ' The name files are written empty so that only the box game has content when Recover
        ' runs.
        File.WriteAllText("New Names.rbu", "")
        File.WriteAllText("Called.rbu", "")
        File.WriteAllText("Winners.rbu", "")
        ' Restart clears the shared Recover state and opens a new Form1, so everything checked
        ' afterwards must come from the saved file.
        Restart()
        Form.RecoverToolStripMenuItem.PerformClick()
        Assert.True(Form.CheckBoxActivatePrizes.Checked)
        Assert.Equal({"TV", "Car"}, Form.RichTextBoxAddPrizes.Lines)
        Assert.Same(Form.btnBlue, Form1.Recover.previousButton)
        Assert.True(Form.btnRed.Enabled)
        Assert.False(Form.btnBlue.Enabled)
        Assert.False(Form.btnStartBoxCaller.Enabled)
        ' Earlier chat lines are skipped so only the new call and pick are compared; Red then gets
        ' TV, the prize Blue did not take.
        Dim start As Integer = ChatLines().Length
        MouseClick(Form.btnCallBoxes)
        MouseClick(Form.btnRed)
        Assert.Equal({"Host: Please Choose from the Following Colored Boxes... ", "Host: Red",
                      "Host: You have selected the Red Box - TV"}, ChatLines(start))
    End Sub

    <Fact>
    Public Sub BoxesCanBeColouredOnlyUpToThePrizeLines()
        Form.RichTextBoxAddPrizes.Text = "TV"
        MouseClick(Form.btnRed)
        ' With one prize line only one box can be coloured: the second click shows a message box,
        ' answered OK, and Blue stays uncoloured.
        Assert.Equal({"All Boxes Added!"}, Answering(DialogResult.OK, Sub() MouseClick(Form.btnBlue)))
        Assert.Equal(Color.Red, Form.btnRed.BackColor)
        Assert.Equal(SystemColors.Control, Form.btnBlue.BackColor)
    End Sub

    <Fact>
    Public Sub WithPrizesOffThePickedBoxIsAnnouncedAlone()
        Form.RichTextBoxAddPrizes.Text = "TV"
        MouseClick(Form.btnRed)
        MouseClick(Form.btnStartBoxCaller)
        MouseClick(Form.btnCallBoxes)
        MouseClick(Form.btnRed)
        Assert.Equal("Host: You have selected the Red Box", ChatLines().Last())
    End Sub

    <Fact>
    Public Sub UndoReturnsTheLastBoxAndItsRandomPrize()
        Form.CheckBoxActivatePrizes.Checked = True
        Form.RichTextBoxAddPrizes.Text = "TV"
        Form.btnAddPrizesRandomly.PerformClick()
        MouseClick(Form.btnRed)
        MouseClick(Form.btnStartBoxCaller)
        ' The menu item and the button undo the same pick in turn, so each must leave the game
        ' ready to call and pick Red again.
        For Each undo As Action In {Sub() Form.UndoToolStripMenuItem.PerformClick(), Sub() Form.btnUndo.PerformClick()}
            MouseClick(Form.btnCallBoxes)
            MouseClick(Form.btnRed)
            Assert.Equal("Host: You have selected the Red Box - TV", ChatLines().Last())
            ' Picking drew TV from the random pool, leaving it empty, and the box panel gained a
            ' context menu.
            Assert.Empty(Form1.Recover.lstPrizeRandom)
            Assert.Same(Form.ContextMenuStrip4, Form.pnlButtons.ContextMenuStrip)
            undo()
            Assert.Equal("Host: The Red Box has been reset.", ChatLines().Last())
            Assert.True(Form.btnRed.Enabled)
            Assert.Equal(Color.Red, Form.btnRed.BackColor)
            ' Undo puts the prize back in the pool and takes the panel's menu away.
            Assert.Equal({"TV"}, Form1.Recover.lstPrizeRandom)
            Assert.Null(Form.pnlButtons.ContextMenuStrip)
        Next
    End Sub

    <Fact>
    Public Sub ResetPutsEveryPrizeBackInTheRandomPool()
        Form.CheckBoxActivatePrizes.Checked = True
        Form.RichTextBoxAddPrizes.Text = "TV"
        Form.btnAddPrizesRandomly.PerformClick()
        ' Without Reset refilling the pool, the second round would have no TV to announce.
        For round As Integer = 1 To 2
            MouseClick(Form.btnRed)
            MouseClick(Form.btnStartBoxCaller)
            MouseClick(Form.btnCallBoxes)
            MouseClick(Form.btnRed)
            Assert.Equal("Host: You have selected the Red Box - TV", ChatLines().Last())
            MouseClick(Form.btnReset)
        Next
    End Sub

    <Fact>
    Public Sub AddingPrizesAgainReplacesTheEarlierOnes()
        Form.RichTextBoxAddPrizes.Text = "TV" & vbLf & "Car"
        ' Toggling the checkbox and adding three times must leave one copy of the prizes, not
        ' three.
        For Each add As Button In {Form.btnAddPrizesRandomly, Form.btnAddPrizesRandomly, Form.btnAddPrizesInOrder}
            Form.CheckBoxActivatePrizes.Checked = False
            Form.CheckBoxActivatePrizes.Checked = True
            add.PerformClick()
        Next
        Assert.Equal({"TV", "Car"}, Form1.Recover.lstPrizeRandom)
        ' The first field is empty because no box has been coloured.
        Assert.StartsWith("#TV,Car#True#False#True#", File.ReadAllLines("Boxes.rbu")(0))
    End Sub

    <Fact>
    Public Sub AddRandomlyDropsBlankLinesAndSavesThePrizes()
        Form.CheckBoxActivatePrizes.Checked = True
        Assert.True(Form.RichTextBoxAddPrizes.Enabled)
        ' The blank middle line and the trailing line feed are dropped by the add.
        Form.RichTextBoxAddPrizes.Text = "TV" & vbLf & vbLf & "Car" & vbLf
        Form.btnAddPrizesRandomly.PerformClick()
        Assert.Equal({"TV", "Car"}, Form.RichTextBoxAddPrizes.Lines)
        Assert.Equal({"TV", "Car"}, Form1.Recover.lstPrizeRandom)
        Assert.False(Form.btnAddPrizesInOrder.Enabled)
        ' After a random add the in-order button is disabled, and the saved line starts with the
        ' prize list twice.
        Assert.StartsWith("TV,Car#TV,Car#False#True#True#Red,", File.ReadAllLines("Boxes.rbu")(0))
    End Sub

    <Fact>
    Public Sub MoreThanTwelvePrizesAreRefused()
        Form.CheckBoxActivatePrizes.Checked = True
        ' Thirteen prizes, "Prize 1" to "Prize 13", one over the limit of twelve.
        Form.RichTextBoxAddPrizes.Text = String.Join(vbLf, Enumerable.Range(1, 13).Select(Function(i) "Prize " & i))
        For Each add As Button In {Form.btnAddPrizesInOrder, Form.btnAddPrizesRandomly}
            Assert.Equal({"Maximum 12 Prizes!"}, Answering(DialogResult.OK, Sub() add.PerformClick()))
            ' A refused add stores no prizes, keeps its button enabled and, as checked below,
            ' writes no Boxes.rbu.
            Assert.Empty(Form1.Recover.lstPrizes)
            Assert.True(add.Enabled)
        Next
        Assert.False(File.Exists("Boxes.rbu"))
    End Sub
End Class
