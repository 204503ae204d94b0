' Menu handlers on the form move names among three list views and call several random names at
' once. ListView1 is headed "New Names", ListView2 "Called" and ListView3 "Winners". Each handler
' first changes the lists, then refreshes the column headers with live counts, then rewrites the
' .rbu file for each list it touched. Each file holds one name per line with a trailing "|". The
' lists are the only state, and each file is overwritten whole from its list. If a write fails,
' its error is shown and the other file is still attempted. The calling handlers re-read TalkDelay
' and ESPDelay from My.Settings on each pick and interleave DapiSpeak, DapiESP and Delay calls for
' every name.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves each selected Winners entry back to New Names after a Yes/No confirmation for that
    ''' name, then saves both lists. Answering No leaves that name in Winners, and the save step
    ''' runs either way.
    ''' </summary>
    Private Sub MoveNameToNewNamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveNameToNewNamesToolStripMenuItem.Click
        ' The warning does not end the handler: with nothing selected the loop below has no
        ' iterations, yet both files are still rewritten from the unchanged lists.
        If ListView3.SelectedItems.Count < 1 Then
            Dim message As String = "No name is selected to move!"
            Dim title As String = "No Selected Name!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        Dim myitem As ListViewItem
        ' One confirmation box is shown per selected item, so selecting three names gives three
        ' prompts, each answered on its own.
        For Each myitem In ListView3.SelectedItems
            Dim message2 As String = "Are you sure you want to move " & myitem.Text & "?"
            Dim caption2 = "Move Name to New Names?"
            Dim buttons2 As MessageBoxButtons = MessageBoxButtons.YesNo
            Dim result2 As DialogResult
            result2 = MessageBox.Show(message2, caption2, buttons2, MessageBoxIcon.Question)

            ' Only a Yes answer moves the name; any other result skips it and goes on to the next
            ' selected item.
            If result2 = System.Windows.Forms.DialogResult.Yes Then
                Dim copyrow As Integer
                Dim copyrowString As String

                ' The item's current index in ListView3 is read just before removal, so RemoveAt
                ' targets this exact row. Only the first column's text is carried over; any
                ' further subitems are dropped.
                copyrow = myitem.Index
                copyrowString = ListView3.Items.Item(copyrow).SubItems.Item(0).Text

                ' Items.Add appends at the end of New Names, so a moved name goes to the bottom
                ' rather than back to any earlier position.
                ListView1.Items.Add(copyrowString)
                ListView3.Items.RemoveAt(copyrow)
                ' myitem.Text can still be read after RemoveAt, because the item object itself is
                ' still referenced by myitem.
                DapiSpeak(" " & myitem.Text & " has been moved to the New Names list.", 5000)

                ' The header shows the live count, so four names read "New Names  4".
                ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count()
                ListView3.Columns(0).Text = "Winners  " & ListView3.Items.Count()
            End If
        Next

        ' Saving runs once after the loop, not once per moved name. CreateText creates the file or
        ' truncates an existing one, and the relative file name resolves against the process's
        ' current directory.
        Try

            Dim str2 As System.IO.StreamWriter

            str2 = System.IO.File.CreateText("New Names.rbu")

            Dim i2 As Integer

            For i2 = 0 To ListView1.Items.Count - 1
                Dim myitem2 As ListViewItem
                myitem2 = ListView1.Items.Item(i2)
                ' Each name becomes one line ending in "|"; for example, a list of Ann and Bo
                ' writes "Ann|" and "Bo|" on two lines.
                str2.WriteLine(myitem2.SubItems(0).Text & "|")
            Next i2

            str2.Close()

        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
        End Try
        ' Separate Try blocks mean a failure writing New Names.rbu is reported and Winners.rbu is
        ' still written, so the two files can end up out of step with each other.
        Try

            Dim str4 As System.IO.StreamWriter

            str4 = System.IO.File.CreateText("Winners.rbu")

            Dim i4 As Integer

            For i4 = 0 To ListView3.Items.Count - 1
                Dim myitem4 As ListViewItem
                myitem4 = ListView3.Items.Item(i4)
                str4.WriteLine(myitem4.SubItems(0).Text & "|")
            Next i4

            str4.Close()

        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns every Winners name to New Names, but only once New Names is empty, that is, after
    ''' every name has been called.
    ''' </summary>
    Private Sub ResetWinnersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetWinnersToolStripMenuItem.Click
        ' Three outcomes: an empty Winners list gives a warning; a non-empty Winners list while
        ' New Names still holds names gives a different warning and changes nothing; otherwise the
        ' full reset runs.
        If ListView3.Items.Count = 0 Then
            Dim message As String = "No names to reset!"
            Dim title As String = "No Reset Names!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            If ListView1.Items.Count() > 0 Then
                Dim message2 As String = "All names have not been called!"
                Dim caption2 = "All Names Not Called!"
                Dim buttons2 As MessageBoxButtons = MessageBoxButtons.OK
                Dim result2 As DialogResult
                result2 = MessageBox.Show(message2, caption2, buttons2, MessageBoxIcon.Warning)
            Else
                Dim myitem As ListViewItem
                ' Names are appended in Winners order, so Winners Cy, Di makes New Names Cy, Di,
                ' since it was empty beforehand. Copying finishes before Clear, so every name is
                ' added before any is removed.
                For Each myitem In ListView3.Items
                    ListView1.Items.Add(myitem.Text)
                Next

                ListView3.Items.Clear()

                ' New Names now shows the old Winners count and Winners shows 0; for example, 6
                ' winners give "New Names  6" and "Winners  0".
                ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count()
                ListView3.Columns(0).Text = "Winners  " & ListView3.Items.Count()

                Try

                    Dim str As System.IO.StreamWriter

                    str = System.IO.File.CreateText("New Names.rbu")

                    Dim i As Integer

                    For i = 0 To ListView1.Items.Count - 1
                        Dim myitem2 As ListViewItem
                        myitem2 = ListView1.Items.Item(i)
                        str.WriteLine(myitem2.SubItems(0).Text & "|")
                    Next i

                    str.Close()

                Catch Ex As Exception
                    MessageBox.Show(Ex.Message)
                End Try
                ' Winners.rbu is rewritten from the just-cleared list, so the loop writes nothing
                ' and the file is left empty.
                Try

                    Dim str3 As System.IO.StreamWriter

                    str3 = System.IO.File.CreateText("Winners.rbu")

                    Dim i3 As Integer

                    For i3 = 0 To ListView3.Items.Count - 1
                        Dim myitem3 As ListViewItem
                        myitem3 = ListView3.Items.Item(i3)
                        str3.WriteLine(myitem3.SubItems(0).Text & "|")
                    Next i3

                    str3.Close()

                Catch Ex As Exception
                    MessageBox.Show(Ex.Message)
                End Try

                ' Announced after both save attempts, even if one of them displayed an error.
                DapiSpeak("The Winners list has been reset.", 5000)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the Winners move handler, but the source is ListView2 (Called), and the saved
    ''' pair is New Names.rbu and Called.rbu.
    ''' </summary>
    Private Sub MoveNameToNewNamesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveNameToNewNamesToolStripMenuItem1.Click
        ' As in the other move handlers, the handler keeps going after this warning and still
        ' rewrites both files.
        If ListView2.SelectedItems.Count < 1 Then
            Dim message As String = "No name is selected to move!"
            Dim title As String = "No Selected Name!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        Dim myitem As ListViewItem
        For Each myitem In ListView2.SelectedItems
            Dim message2 As String = "Are you sure you want to move " & myitem.Text & "?"
            Dim caption2 = "Move Name to New Names?"
            Dim buttons2 As MessageBoxButtons = MessageBoxButtons.YesNo
            Dim result2 As DialogResult
            result2 = MessageBox.Show(message2, caption2, buttons2, MessageBoxIcon.Question)

            If result2 = System.Windows.Forms.DialogResult.Yes Then
                Dim copyrow As Integer
                Dim copyrowString As String

                copyrow = myitem.Index
                copyrowString = ListView2.Items.Item(copyrow).SubItems.Item(0).Text

                ' Only first-column text is copied into New Names, appended after the names
                ' already there.
                ListView1.Items.Add(copyrowString)
                ListView2.Items.RemoveAt(copyrow)
                DapiSpeak(" " & myitem.Text & " has been moved to the New Names list.", 5000)

                ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count()
                ' The source header is refreshed with the "Called" prefix, the same prefix the
                ' Call handlers write.
                ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count()
            End If
        Next

        Try
            Dim str2 As System.IO.StreamWriter

            str2 = System.IO.File.CreateText("New Names.rbu")

            Dim i2 As Integer

            For i2 = 0 To ListView1.Items.Count - 1
                Dim myitem2 As ListViewItem
                myitem2 = ListView1.Items.Item(i2)
                str2.WriteLine(myitem2.SubItems(0).Text & "|")
            Next i2

            str2.Close()

        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
        End Try

        Try

            Dim str4 As System.IO.StreamWriter

            ' Called.rbu mirrors ListView2 after removals, with one "|"-terminated line per
            ' remaining name.
            str4 = System.IO.File.CreateText("Called.rbu")

            Dim i4 As Integer

            For i4 = 0 To ListView2.Items.Count - 1
                Dim myitem4 As ListViewItem
                myitem4 = ListView2.Items.Item(i4)
                str4.WriteLine(myitem4.SubItems(0).Text & "|")
            Next i4

            str4.Close()

        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves selected Winners names into Called instead of New Names; New Names is neither touched
    ''' nor saved here.
    ''' </summary>
    Private Sub MoveNameToCalledToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveNameToCalledToolStripMenuItem.Click
        If ListView3.SelectedItems.Count < 1 Then
            Dim message As String = "No name is selected to move!"
            Dim title As String = "No Selected Name!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        Dim myitem As ListViewItem
        For Each myitem In ListView3.SelectedItems
            Dim message2 As String = "Are you sure you want to move " & myitem.Text & "?"
            Dim caption2 = "Move Name to Called?"
            Dim buttons2 As MessageBoxButtons = MessageBoxButtons.YesNo
            Dim result2 As DialogResult
            result2 = MessageBox.Show(message2, caption2, buttons2, MessageBoxIcon.Question)

            If result2 = System.Windows.Forms.DialogResult.Yes Then
                Dim copyrow As Integer
                Dim copyrowString As String

                copyrow = myitem.Index
                copyrowString = ListView3.Items.Item(copyrow).SubItems.Item(0).Text

                ' Appended to the end of Called, after any names already called.
                ListView2.Items.Add(copyrowString)
                ListView3.Items.RemoveAt(copyrow)
                DapiSpeak(" " & myitem.Text & " has been moved to the Called list.", 5000)

                ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count()
                ListView3.Columns(0).Text = "Winners  " & ListView3.Items.Count()
            End If
        Next

        ' Called.rbu is written before Winners.rbu, and each write is attempted independently.
        Try

            Dim str2 As System.IO.StreamWriter

            str2 = System.IO.File.CreateText("Called.rbu")

            Dim i2 As Integer

            For i2 = 0 To ListView2.Items.Count - 1
                Dim myitem2 As ListViewItem
                myitem2 = ListView2.Items.Item(i2)
                str2.WriteLine(myitem2.SubItems(0).Text & "|")
            Next i2

            str2.Close()

        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
        End Try

        Try

            Dim str4 As System.IO.StreamWriter

            str4 = System.IO.File.CreateText("Winners.rbu")

            Dim i4 As Integer

            For i4 = 0 To ListView3.Items.Count - 1
                Dim myitem4 As ListViewItem
                myitem4 = ListView3.Items.Item(i4)
                str4.WriteLine(myitem4.SubItems(0).Text & "|")
            Next i4

            str4.Close()

        Catch Ex As Exception
            MessageBox.Show(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Calls two random names from New Names, moving each to Called with announcements between
    ''' picks, and saves both lists afterwards. The Call3, Call4 and Call5 handlers repeat this body
    ''' with only the count changed.
    ''' </summary>
    Private Sub Call2NamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Call2NamesToolStripMenuItem.Click
        ' An empty list gets its own message; a list holding a single name falls through to the
        ' final Else, and nothing moves.
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No names in the list to call!"
            Dim title As String = "Names not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf ListView1.Items.Count >= 2 Then

            ' Exactly two iterations; the guard above ensures a name remains for each one, since
            ' every iteration removes one.
            For i As Integer = 0 To 1
                ' Settings are re-read on every iteration, so both fields hold the current
                ' My.Settings values when each name is handled.
                TalkDelay = My.Settings.TalkDelay
                ESPDelay = My.Settings.ESPDelay
                ' Count is taken fresh each pass because the previous pass removed one item: with
                ' 5 names the first pick ranges over 0 to 4, the second over 0 to 3.
                Dim count As Integer = ListView1.Items.Count
                Dim rand As New Random
                Dim pick As Integer
                Dim talkName As String

                ' Random.Next excludes its upper bound, so pick is always a valid index from 0 to
                ' count - 1.
                pick = rand.Next(0, count)

                talkName = ListView1.Items.Item(pick).Text
                ListView2.Items.Add(talkName)
                ' The name is copied to Called before it is removed from New Names. The same item
                ' can't be drawn twice in one batch, because it is gone before the next draw.
                ListView1.Items.RemoveAt(pick)
                DapiSpeak(" " & talkName & ", you have been called!", 5000)

                ' For each name the sequence is DapiSpeak, Delay, DapiESP, Delay, both Delay calls
                ' using TalkDelay; names are handled strictly one after another.
                Delay(TalkDelay)

                DapiESP(talkName, "You have been called! ³", 5000)

                Delay(TalkDelay)

            Next

            ' Both files are written only after the whole batch, so the lists already show every
            ' moved name when either write is attempted.
            Try

                Dim str As System.IO.StreamWriter

                str = System.IO.File.CreateText("New Names.rbu")

                Dim i As Integer

                For i = 0 To ListView1.Items.Count - 1
                    Dim myitem As ListViewItem
                    myitem = ListView1.Items.Item(i)
                    str.WriteLine(myitem.SubItems(0).Text & "|")
                Next i

                str.Close()

                ' The header is updated after Close inside the Try, so if the write throws, the
                ' header keeps showing the count from before the batch.
                ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count()

            Catch Ex As Exception
                MessageBox.Show(Ex.Message)
            End Try

            Try

                Dim str3 As System.IO.StreamWriter

                str3 = System.IO.File.CreateText("Called.rbu")

                Dim i3 As Integer

                For i3 = 0 To ListView2.Items.Count - 1
                    Dim myitem3 As ListViewItem
                    myitem3 = ListView2.Items.Item(i3)
                    str3.WriteLine(myitem3.SubItems(0).Text & "|")
                Next i3

                str3.Close()

                ' The same rule applies to Called: one name called earlier plus this batch of two
                ' gives "Called  3" once the file is saved.
                ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count()

            Catch Ex As Exception
                MessageBox.Show(Ex.Message)
            End Try
        Else
            ' Reached only when New Names holds one name; nothing is moved or saved.
            Dim message2 As String = "Not enough names in the list to call!"
            Dim caption2 = "Not Enough Names!"
            Dim buttons2 As MessageBoxButtons = MessageBoxButtons.OK
            Dim result2 As DialogResult
            result2 = MessageBox.Show(message2, caption2, buttons2, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Three-name variant of the batch call. It needs at least 3 names, and with 1 or 2 it shows
    ''' the "Not enough names" warning without moving anything.
    ''' </summary>
    Private Sub Call3NamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Call3NamesToolStripMenuItem.Click
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No names in the list to call!"
            Dim title As String = "Names not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf ListView1.Items.Count >= 3 Then
            For i As Integer = 0 To 2
                TalkDelay = My.Settings.TalkDelay
                ESPDelay = My.Settings.ESPDelay
                ' With exactly 3 names the draws range over 0 to 2, then 0 to 1, then only 0, so
                ' the last pick takes whichever name remains.
                Dim count As Integer = ListView1.Items.Count
                Dim rand As New Random
                Dim pick As Integer

                Dim talkName As String
                pick = rand.Next(0, count)

                talkName = ListView1.Items.Item(pick).Text
                ListView2.Items.Add(talkName)
                ListView1.Items.RemoveAt(pick)
                DapiSpeak(" " & talkName & ", you have been called!", 5000)

                Delay(TalkDelay)

                DapiESP(talkName, "You have been called! ³", 5000)

                Delay(TalkDelay)

            Next

            ' Saving follows the same order as the other call handlers: New Names.rbu first, then
            ' Called.rbu, each with its header refreshed after its own write.
            Try

                Dim str As System.IO.StreamWriter

                str = System.IO.File.CreateText("New Names.rbu")

                Dim i As Integer

                For i = 0 To ListView1.Items.Count - 1
                    Dim myitem As ListViewItem
                    myitem = ListView1.Items.Item(i)
                    str.WriteLine(myitem.SubItems(0).Text & "|")
                Next i

                str.Close()

                ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count()

            Catch Ex As Exception
                MessageBox.Show(Ex.Message)
            End Try

            Try

                Dim str3 As System.IO.StreamWriter

                str3 = System.IO.File.CreateText("Called.rbu")

                Dim i3 As Integer

                For i3 = 0 To ListView2.Items.Count - 1
                    Dim myitem3 As ListViewItem
                    myitem3 = ListView2.Items.Item(i3)
                    str3.WriteLine(myitem3.SubItems(0).Text & "|")
                Next i3

                str3.Close()

                ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count()

            Catch Ex As Exception
                MessageBox.Show(Ex.Message)
            End Try
        Else
            ' Covers 1 or 2 names; 0 is caught by the first check.
            Dim message2 As String = "Not enough names in the list to call!"
            Dim caption2 = "Not Enough Names!"
            Dim buttons2 As MessageBoxButtons = MessageBoxButtons.OK
            Dim result2 As DialogResult
            result2 = MessageBox.Show(message2, caption2, buttons2, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Four-name variant; it needs at least 4 names in New Names.
    ''' </summary>
    Private Sub Call4NamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Call4NamesToolStripMenuItem.Click
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No names in the list to call!"
            Dim title As String = "Names not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf ListView1.Items.Count >= 4 Then
            For i As Integer = 0 To 3
                TalkDelay = My.Settings.TalkDelay
                ESPDelay = My.Settings.ESPDelay
                ' With exactly 4 names the batch empties New Names, and the saved New Names.rbu is
                ' left with no lines.
                Dim count As Integer = ListView1.Items.Count
                Dim rand As New Random
                Dim pick As Integer

                Dim talkName As String
                pick = rand.Next(0, count)

                talkName = ListView1.Items.Item(pick).Text
                ListView2.Items.Add(talkName)
                ListView1.Items.RemoveAt(pick)
                DapiSpeak(" " & talkName & ", you have been called!", 5000)

                Delay(TalkDelay)

                DapiESP(talkName, "You have been called! ³", 5000)

                Delay(TalkDelay)

            Next

            Try

                Dim str As System.IO.StreamWriter

                str = System.IO.File.CreateText("New Names.rbu")

                Dim i As Integer

                For i = 0 To ListView1.Items.Count - 1
                    Dim myitem As ListViewItem
                    myitem = ListView1.Items.Item(i)
                    str.WriteLine(myitem.SubItems(0).Text & "|")
                Next i

                str.Close()

                ' After a full batch from exactly 4 names, this shows "New Names  0".
                ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count()

            Catch Ex As Exception
                MessageBox.Show(Ex.Message)
            End Try

            Try

                Dim str3 As System.IO.StreamWriter

                str3 = System.IO.File.CreateText("Called.rbu")

                Dim i3 As Integer

                For i3 = 0 To ListView2.Items.Count - 1
                    Dim myitem3 As ListViewItem
                    myitem3 = ListView2.Items.Item(i3)
                    str3.WriteLine(myitem3.SubItems(0).Text & "|")
                Next i3

                str3.Close()

                ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count()

            Catch Ex As Exception
                MessageBox.Show(Ex.Message)
            End Try
        Else
            ' Covers 1 to 3 names.
            Dim message2 As String = "Not enough names in the list to call!"
            Dim caption2 = "Not Enough Names!"
            Dim buttons2 As MessageBoxButtons = MessageBoxButtons.OK
            Dim result2 As DialogResult
            result2 = MessageBox.Show(message2, caption2, buttons2, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Five-name variant that requires at least 5 names. Each name adds two Delay(TalkDelay) calls,
    ''' so one batch makes ten.
    ''' </summary>
    Private Sub Call5NamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Call5NamesToolStripMenuItem.Click
        If ListView1.Items.Count = 0 Then
            Dim message As String = "No names in the list to call!"
            Dim title As String = "Names not found!"
            Dim result As DialogResult = MessageBox.Show(message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf ListView1.Items.Count >= 5 Then
            For i As Integer = 0 To 4
                TalkDelay = My.Settings.TalkDelay
                ESPDelay = My.Settings.ESPDelay
                ' For 7 names, the five draws range over 7, 6, 5, 4 and 3 choices, leaving 2 names
                ' in New Names.
                Dim count As Integer = ListView1.Items.Count
                Dim rand As New Random
                Dim pick As Integer

                Dim talkName As String
                pick = rand.Next(0, count)

                talkName = ListView1.Items.Item(pick).Text
                ListView2.Items.Add(talkName)
                ListView1.Items.RemoveAt(pick)
                DapiSpeak(" " & talkName & ", you have been called!", 5000)

                Delay(TalkDelay)

                DapiESP(talkName, "You have been called! ³", 5000)

                Delay(TalkDelay)

            Next

            Try

                Dim str As System.IO.StreamWriter

                str = System.IO.File.CreateText("New Names.rbu")

                Dim i As Integer

                For i = 0 To ListView1.Items.Count - 1
                    Dim myitem As ListViewItem
                    myitem = ListView1.Items.Item(i)
                    str.WriteLine(myitem.SubItems(0).Text & "|")
                Next i

                str.Close()

                ListView1.Columns(0).Text = "New Names  " & ListView1.Items.Count()

            Catch Ex As Exception
                MessageBox.Show(Ex.Message)
            End Try

            Try

                Dim str3 As System.IO.StreamWriter

                str3 = System.IO.File.CreateText("Called.rbu")

                Dim i3 As Integer

                For i3 = 0 To ListView2.Items.Count - 1
                    Dim myitem3 As ListViewItem
                    myitem3 = ListView2.Items.Item(i3)
                    str3.WriteLine(myitem3.SubItems(0).Text & "|")
                Next i3

                str3.Close()

                ListView2.Columns(0).Text = "Called  " & ListView2.Items.Count()

            Catch Ex As Exception
                MessageBox.Show(Ex.Message)
            End Try
        Else
            ' Covers 1 to 4 names.
            Dim message2 As String = "Not enough names in the list to call!"
            Dim caption2 = "Not Enough Names!"
            Dim buttons2 As MessageBoxButtons = MessageBoxButtons.OK
            Dim result2 As DialogResult
            result2 = MessageBox.Show(message2, caption2, buttons2, MessageBoxIcon.Warning)
        End If
    End Sub

End Class
