''' <summary>Jobs 3 to 9: starting the name draw, registering, listing and calling names.</summary>
Public Class NameDrawTest
    Inherits FormTest

    ''' <summary>
    ''' The banner the start writes; a chat line carrying it is one of the points where the register
    ''' scan stops.
    ''' </summary>
    Private Const Banner As String = "** Name Caller Hoster v1.05 by Zentrix **"

    Private Sub StartGame()
        MouseClick(Form.btnStartGame)
    End Sub

    <Fact>
    Public Sub StartNameCallerEmptiesTheFilesAndAnnouncesTheGame()
        ' Seeding the file with an old entry shows that starting empties it rather than leaving it
        ' as it was.
        File.WriteAllLines("New Names.rbu", {"Old|"})
        StartGame()
        ' Doubled quotes inside a VB string give one literal quote, so the line reads Please ESP
        ' me a "$" to Register.
        Assert.Equal({"Host: " & Banner, "Host: * Welcome to Name Caller *", "Host: Your Host is Host",
                      "Host: Please ESP me a ""$"" to Register"}, ChatLines())
        Assert.Empty(Saved("New Names.rbu"))
        Assert.Empty(Saved("Called.rbu"))
        Assert.Empty(Saved("Winners.rbu"))
        Assert.Equal("Host", Settings.PrizeDrawHost)
        ' Starting disables itself and Recover and enables Get Registers.
        Assert.False(Form.btnStartGame.Enabled)
        Assert.True(Form.btnGetRegisters.Enabled)
        Assert.False(Form.RecoverToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub TheHostIsTheTextBeforeTheFirstColonOfTheNewestBanner()
        ' An older banner from another speaker is already in the chat; StartGame then writes its
        ' own banner as Sam, so the newest banner decides the host.
        Say("Old: " & Banner)
        Environment.SetEnvironmentVariable("VZDAPI_AVATAR", "Sam")
        StartGame()
        Assert.Equal("Sam", Settings.PrizeDrawHost)
        ' Counting the lines proves the host is announced once and not once per banner found.
        Assert.Equal(1, ChatLines().Count(Function(line) line.Contains("Your Host is")))
        Assert.Contains("Sam: Your Host is Sam", ChatLines())
    End Sub

    <Fact>
    Public Sub AskForRegistersRepeatsTitleHostAndRequest()
        ' Ask for Registers reads the host from settings, so setting it directly is enough.
        Settings.PrizeDrawHost = "Sam"
        MouseClick(Form.btnAskForRegisters)
        Assert.Equal({"Host: * Welcome to Name Caller *", "Host: Your Host is Sam",
                      "Host: Please ESP me a ""$"" to Register"}, ChatLines())
    End Sub

    <Fact>
    Public Sub GetRegistersAddsNewSendersConfirmsAndSaves()
        StartGame()
        ' start marks the chat length after the announcement; ChatLines(start + 2) then also skips
        ' the two lines this test says next.
        Dim start As Integer = ChatLines().Length
        Say("ESP from Bob: $", "ESP from Ann: hi $ there")
        MouseClick(Form.btnGetRegisters)
        ' The names come out sorted, Ann before Bob, although Bob registered first.
        Assert.Equal({"Ann", "Bob"}, Names(Form.ListView1))
        Assert.Equal({"Ann|", "Bob|"}, File.ReadAllLines("New Names.rbu"))
        ' The column header carries the count after two spaces.
        Assert.Equal("New Names  2", Form.ListView1.Columns(0).Text)
        Assert.Equal({"ESP to Ann: You are registered! Good Luck ´", "ESP to Bob: You are registered! Good Luck ´"},
                     ChatLines(start + 2))
    End Sub

    <Fact>
    Public Sub OnlyNewSendersOfTheSymbolRegister()
        StartGame()
        Fill(Form.ListView2, "Cal")
        Fill(Form.ListView3, "Win")
        ' Trace: Bob's first $ registers; Cid sent no symbol; "ESP to" is outgoing; Eve's line is
        ' plain talk; Cal and Win are already in Called and Winners; Bob's second $ is a repeat.
        ' Only Bob is left.
        Say("ESP from Bob: $", "ESP from Cid: hello", "ESP to Dan: $", "Eve: $", "ESP from Cal: $",
            "ESP from Win: $", "ESP from Bob: $ again")
        MouseClick(Form.btnGetRegisters)
        Assert.Equal({"Bob"}, Names(Form.ListView1))
        ' A second click with no new chat adds no one and sends no second confirmation.
        MouseClick(Form.btnGetRegisters)
        Assert.Equal({"Bob"}, Names(Form.ListView1))
        Assert.Equal(1, ChatLines().Count(Function(line) line.StartsWith("ESP to Bob")))
    End Sub

    <Fact>
    Public Sub TheScanStopsAtADeletionNoticeASystemLineAndTheBanner()
        StartGame()
        ' Each marker sits between an older and a newer register, and only New registers, so the
        ' scan covers only lines after the newest marker.
        For Each marker As String In {"Host: x Zed has been deleted from the list x", "<system>: From the world", "Host: " & Banner}
            Say("ESP from Old: $", marker, "ESP from New: $")
            MouseClick(Form.btnGetRegisters)
            Assert.Equal({"New"}, Names(Form.ListView1))
            ' Emptying the view lets New register again in the next pass instead of being skipped
            ' as a repeat.
            Form.ListView1.Items.Clear()
        Next
    End Sub

    <Fact>
    Public Sub ListNamesSpeaksTheSavedNamesAndTheirNumber()
        ' With no names, the list button stops at an OK message and says nothing.
        Assert.Equal({"Names not found!"}, Answering(DialogResult.OK, Sub() MouseClick(Form.btnListPlayers)))
        Assert.Empty(ChatLines())
        Fill(Form.ListView1, "Ann", "Bob")
        File.WriteAllLines("New Names.rbu", {"Ann|", "Bob|"})
        MouseClick(Form.btnListPlayers)
        Assert.Equal({"Host: Names on the List... ", "Host: Ann", "Host: Bob", "Host: ** End of List **",
                      "Host: Number of Names is 2"}, ChatLines())
    End Sub

    <Fact>
    Public Sub CallNameMovesOneRandomNameAndTellsThePlayer()
        Fill(Form.ListView1, "Ann", "Bob", "Cid")
        ' The name is picked at random, so the test reads which one moved from the Called view and
        ' checks it everywhere else.
        MouseClick(Form.btnDPCaller)
        Dim called As String = Form.ListView2.Items(0).Text
        Assert.Equal(2, Form.ListView1.Items.Count)
        Assert.DoesNotContain(called, Names(Form.ListView1))
        ' The call gives one public line and one ESP to the called player.
        Assert.Equal({"Host: " & called & ", you have been called!", "ESP to " & called & ": You have been called! ³"}, ChatLines())
        Assert.Equal(Names(Form.ListView1), Saved("New Names.rbu"))
        Assert.Equal({called}, Saved("Called.rbu"))
    End Sub

    <Fact>
    Public Sub CallTwoToSixNamesMovesThatManyNames()
        ' Twenty names let the five calls, 2+3+4+5+6 = 20, empty New Names exactly.
        Dim everyone As String() = Enumerable.Range(1, 20).Select(Function(i) "P" & i).ToArray()
        Fill(Form.ListView1, everyone)
        Dim calls As ToolStripMenuItem() = {Form.Call2NamesToolStripMenuItem, Form.Call3NamesToolStripMenuItem,
            Form.Call4NamesToolStripMenuItem, Form.Call5NamesToolStripMenuItem, Form.Call6NamesToolStripMenuItem}
        Dim moved As Integer = 0
        For n As Integer = 2 To 6
            calls(n - 2).PerformClick()
            moved += n
            Assert.Equal(moved, Form.ListView2.Items.Count)
            Assert.Equal(20 - moved, Form.ListView1.Items.Count)
            Assert.Equal(Names(Form.ListView2), Saved("Called.rbu"))
            Assert.Equal(Names(Form.ListView1), Saved("New Names.rbu"))
        Next
        ' Sorting both sides shows no name was lost or duplicated, whatever the random picks.
        Assert.Equal(everyone.OrderBy(Function(name) name), Names(Form.ListView1).Concat(Names(Form.ListView2)).OrderBy(Function(name) name))
        ' Forty lines is two per called name for twenty names, the same pair a single call
        ' produces.
        Assert.Equal(40, ChatLines().Length)
    End Sub

    <Fact>
    Public Sub CallingNNamesNeedsAtLeastNNames()
        Dim calls As ToolStripMenuItem() = {Form.Call2NamesToolStripMenuItem, Form.Call3NamesToolStripMenuItem,
            Form.Call4NamesToolStripMenuItem, Form.Call5NamesToolStripMenuItem, Form.Call6NamesToolStripMenuItem}
        For n As Integer = 2 To 6
            Dim callN As ToolStripMenuItem = calls(n - 2)
            Form.ListView1.Items.Clear()
            ' Each pass leaves one name short, for example P1 to P3 for Call 4.
            Fill(Form.ListView1, Enumerable.Range(1, n - 1).Select(Function(i) "P" & i).ToArray())
            Assert.Equal({"Not Enough Names!"}, Answering(DialogResult.OK, Sub() callN.PerformClick()))
            Assert.Equal(n - 1, Form.ListView1.Items.Count)
            Assert.Empty(Form.ListView2.Items)
        Next
        Assert.Empty(ChatLines())
    End Sub

    <Fact>
    Public Sub CallFinalAndResetReturnsTheOldCalledAndCallsTheRest()
        Fill(Form.ListView1, "Ann", "Bob", "Cid")
        Fill(Form.ListView2, "Old")
        ' Old goes back to New Names and all three waiting names are called; the order of calls is
        ' random, hence the sort.
        Form.CallFinalResetToolStripMenuItem.PerformClick()
        Assert.Equal({"Old"}, Names(Form.ListView1))
        Assert.Equal({"Ann", "Bob", "Cid"}, Names(Form.ListView2).OrderBy(Function(name) name))
        Assert.Equal({"Old"}, Saved("New Names.rbu"))
        Assert.Equal(Names(Form.ListView2), Saved("Called.rbu"))
        ' The reset notice comes last, after the call announcements.
        Assert.Equal("Host: The Called list has been reset.", ChatLines().Last())
    End Sub
End Class
