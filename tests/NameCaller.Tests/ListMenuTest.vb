''' <summary>Jobs 10 to 12: the right-click menus of New Names, Called and Winners.</summary>
Public Class ListMenuTest
    Inherits FormTest

    <Fact>
    Public Sub DeleteNameRemovesTheSelectedNewName()
        Fill(Form.ListView1, "Ann", "Bob")
        Pick(Form.ListView1, "Bob")
        ' Answering replies Yes to each dialog the click raises and returns what those dialogs
        ' showed, so the assertion also proves exactly one confirmation comes before the delete.
        Assert.Equal({"Delete Player?"}, Answering(DialogResult.Yes, Sub() Form.DeleteNameToolStripMenuItem.PerformClick()))
        Assert.Equal({"Ann"}, Names(Form.ListView1))
        ' Saved reads the list file back, so the delete has to rewrite New Names.rbu and not only
        ' change the view.
        Assert.Equal({"Ann"}, Saved("New Names.rbu"))
        ' The deletion notice wraps the name in x markers; NameDrawTest relies on this same line
        ' to stop the register scan.
        Assert.Equal({"Host: x Bob has been deleted from the list x"}, ChatLines())
    End Sub

    <Fact>
    Public Sub CalledMenuMovesAndDeletesNames()
        Fill(Form.ListView2, "Ann", "Bob", "Cid")
        Pick(Form.ListView2, "Ann")
        ' The trailing 1 separates this Called menu item from the Winners item of the same name
        ' used in WinnersMenuMovesAndDeletesNames.
        Answering(DialogResult.Yes, Sub() Form.MoveNameToNewNamesToolStripMenuItem1.PerformClick())
        Pick(Form.ListView2, "Bob")
        Answering(DialogResult.Yes, Sub() Form.MoveToWinnersToolStripMenuItem.PerformClick())
        Pick(Form.ListView2, "Cid")
        Answering(DialogResult.Yes, Sub() Form.DeleteNameToolStripMenuItem1.PerformClick())
        Assert.Equal({"Ann"}, Names(Form.ListView1))
        Assert.Empty(Form.ListView2.Items)
        Assert.Equal({"Bob"}, Names(Form.ListView3))
        Assert.Equal({"Ann"}, Saved("New Names.rbu"))
        Assert.Empty(Saved("Called.rbu"))
        Assert.Equal({"Bob"}, Saved("Winners.rbu"))
        ' The New Names move message has two spaces after "Host:" while the Winners one has one,
        ' and the assertion pins that exact spacing.
        Assert.Equal({"Host:  Ann has been moved to the New Names list.", "Host: Bob has been moved to the Winners list.",
                      "Host: x Cid has been deleted from the list x"}, ChatLines())
    End Sub

    <Fact>
    Public Sub CalledMenuListsAndResetsTheCalledNames()
        Fill(Form.ListView2, "Ann", "Bob")
        ' Saved files hold one name per line ending in a pipe, as
        ' GetRegistersAddsNewSendersConfirmsAndSaves shows, so this line writes the same format
        ' the form saves.
        File.WriteAllLines("Called.rbu", {"Ann|", "Bob|"})
        Form.ListCalledNamesToolStripMenuItem.PerformClick()
        ' Reset goes ahead because New Names is empty; every called name returns to New Names and
        ' the Called view and file end empty.
        Form.ResetCalledNamesToolStripMenuItem.PerformClick()
        Assert.Equal({"Ann", "Bob"}, Names(Form.ListView1))
        Assert.Empty(Form.ListView2.Items)
        Assert.Equal({"Ann", "Bob"}, Saved("New Names.rbu"))
        Assert.Empty(Saved("Called.rbu"))
        ' The trailing space after "List..." belongs to the expected text.
        Assert.Equal({"Host: Called Names on the List... ", "Host: Ann", "Host: Bob", "Host: ** End of List **",
                      "Host: Number of Called Names is 2", "Host: The Called list has been reset."}, ChatLines())
    End Sub

    <Fact>
    Public Sub WinnersMenuMovesAndDeletesNames()
        Fill(Form.ListView3, "Ann", "Bob", "Cid")
        Pick(Form.ListView3, "Ann")
        Answering(DialogResult.Yes, Sub() Form.MoveNameToNewNamesToolStripMenuItem.PerformClick())
        Pick(Form.ListView3, "Bob")
        Answering(DialogResult.Yes, Sub() Form.MoveNameToCalledToolStripMenuItem.PerformClick())
        Pick(Form.ListView3, "Cid")
        ' The trailing 2 marks the Winners copy of Delete Name.
        Answering(DialogResult.Yes, Sub() Form.DeleteNameToolStripMenuItem2.PerformClick())
        Assert.Equal({"Ann"}, Names(Form.ListView1))
        Assert.Equal({"Bob"}, Names(Form.ListView2))
        Assert.Empty(Form.ListView3.Items)
        Assert.Equal({"Ann"}, Saved("New Names.rbu"))
        Assert.Equal({"Bob"}, Saved("Called.rbu"))
        Assert.Empty(Saved("Winners.rbu"))
        ' Both moves out of Winners carry the double space, unlike the Called-to-Winners message.
        Assert.Equal({"Host:  Ann has been moved to the New Names list.", "Host:  Bob has been moved to the Called list.",
                      "Host: x Cid has been deleted from the list x"}, ChatLines())
    End Sub

    <Fact>
    Public Sub WinnersMenuListsAndResetsTheWinners()
        Fill(Form.ListView3, "Ann", "Bob")
        File.WriteAllLines("Winners.rbu", {"Ann|", "Bob|"})
        Form.ListWinnersToolStripMenuItem.PerformClick()
        ' As with Called, this reset returns every winner to New Names and empties the Winners
        ' file.
        Form.ResetWinnersToolStripMenuItem.PerformClick()
        Assert.Equal({"Ann", "Bob"}, Names(Form.ListView1))
        Assert.Empty(Form.ListView3.Items)
        Assert.Equal({"Ann", "Bob"}, Saved("New Names.rbu"))
        Assert.Empty(Saved("Winners.rbu"))
        Assert.Equal({"Host: Winners on the List... ", "Host: Ann", "Host: Bob", "Host: ** End of List **",
                      "Host: Number of Winners is 2", "Host: The Winners list has been reset."}, ChatLines())
    End Sub

    <Fact>
    Public Sub ResetsAreRefusedWhileNewNamesHasNames()
        Fill(Form.ListView1, "Ann")
        Fill(Form.ListView2, "Bob")
        Fill(Form.ListView3, "Cid")
        ' While any name is in New Names, both resets stop at an OK-only message, and nothing
        ' moves or is announced.
        Assert.Equal({"All Names Not Called!"}, Answering(DialogResult.OK, Sub() Form.ResetCalledNamesToolStripMenuItem.PerformClick()))
        Assert.Equal({"All Names Not Called!"}, Answering(DialogResult.OK, Sub() Form.ResetWinnersToolStripMenuItem.PerformClick()))
        Assert.Equal({"Ann"}, Names(Form.ListView1))
        Assert.Equal({"Bob"}, Names(Form.ListView2))
        Assert.Equal({"Cid"}, Names(Form.ListView3))
        Assert.Empty(ChatLines())
    End Sub

    <Fact>
    Public Sub MovingOneOfSeveralSelectedNamesMovesThatName()
        ' Each tuple is source list, menu item and destination list, covering the three moves into
        ' New Names or Called.
        For Each move In {Tuple.Create(Form.ListView2, Form.MoveNameToNewNamesToolStripMenuItem1, Form.ListView1),
                          Tuple.Create(Form.ListView3, Form.MoveNameToNewNamesToolStripMenuItem, Form.ListView1),
                          Tuple.Create(Form.ListView3, Form.MoveNameToCalledToolStripMenuItem, Form.ListView2)}
            ' Clearing both lists keeps names from the previous pass out of the count checks.
            move.Item1.Items.Clear()
            move.Item3.Items.Clear()
            Fill(move.Item1, "Ann", "Bob", "Cid")
            ' Ann and Cid are both selected while the focus sits on Cid.
            move.Item1.Items(0).Selected = True
            move.Item1.Items(2).Selected = True
            move.Item1.Items(2).Focused = True
            ' Answers are used in order, Yes then No; Dequeue throws on an empty queue, so the
            ' click may raise at most two dialogs.
            Dim answers As New Queue(Of DialogResult)({DialogResult.Yes, DialogResult.No})
            WithDialogs(Sub(box) box.DialogResult = answers.Dequeue(), Sub() move.Item2.PerformClick())
            ' Ann, the first selected item, moves rather than the focused Cid, and only that one
            ' name leaves the source.
            Assert.Equal({"Ann"}, Names(move.Item3))
            Assert.Equal({"Bob", "Cid"}, Names(move.Item1))
        Next
    End Sub
End Class
