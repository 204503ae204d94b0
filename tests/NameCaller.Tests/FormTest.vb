''' <summary>
''' Each test starts from a fresh main window, Form1's default instance as the program opens
''' it, with the world-client stand-in writing to an empty chat file in a temporary folder, no
''' .rbu files, the default settings and the shortest delays.
''' </summary>
Public MustInherit Class FormTest

    Protected Shared ReadOnly Chat As String = Path.Combine(Path.GetTempPath(), "namecaller-chat-" & Process.GetCurrentProcess().Id & ".txt")
    Protected Form As Form1

    Protected Sub New()
        Environment.SetEnvironmentVariable("VZDAPI_CHAT", Chat)
        Environment.SetEnvironmentVariable("VZDAPI_AVATAR", Nothing)
        File.WriteAllText(Chat, "")
        For Each name As String In {"New Names.rbu", "Called.rbu", "Winners.rbu", "Boxes.rbu"}
            File.Delete(name)
        Next
        Settings.Reset()
        Restart()
    End Sub

    ''' <summary>
    ''' Opens the main window anew, as a new start of the program does: the box caller's shared
    ''' state is back to its first values, and the settings are applied again.
    ''' </summary>
    Protected Sub Restart()
        Settings.TalkDelay = 0.1
        Settings.ESPDelay = 0.1
        Form1.Recover.lstPrizeIndex.Clear()
        Form1.Recover.lstPrizeRandom.Clear()
        Form1.Recover.lstPrizes.Clear()
        Form1.Recover.addPrizeFlag = False
        Form1.Recover.addPrizeRandomFlag = False
        Form1.Recover.chkboxFlag = False
        Form1.Recover.flagCaller = False
        Form1.Recover.previousButton = Nothing
        Form1.Recover.previousPrize = Nothing
        Name_Caller.My.MyProject.Forms.Form1 = Nothing
        Name_Caller.My.MyProject.Forms.Form3 = Nothing
        Name_Caller.My.MyProject.Forms.Form4 = Nothing
        Form = Name_Caller.My.MyProject.Forms.Form1
        Form.Show()
    End Sub

    Friend Shared ReadOnly Property Settings As Name_Caller.My.MySettings
        Get
            Return Name_Caller.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The lines of the chat file that came after the given number of lines.</summary>
    Protected Shared Function ChatLines(Optional skip As Integer = 0) As String()
        Return File.ReadAllLines(Chat).Skip(skip).ToArray()
    End Function

    Protected Shared Sub Say(ParamArray lines As String())
        File.AppendAllLines(Chat, lines)
    End Sub

    Protected Shared Function Names(list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(item) item.Text).ToArray()
    End Function

    Protected Shared Sub Fill(list As ListView, ParamArray names As String())
        For Each name As String In names
            list.Items.Add(name)
        Next
    End Sub

    ''' <summary>Selects the named item alone, as a click on it does.</summary>
    Protected Shared Sub Pick(list As ListView, name As String)
        For Each item As ListViewItem In list.Items
            item.Selected = item.Text = name
            If item.Selected Then item.Focused = True
        Next
    End Sub

    ''' <summary>The names in an .rbu file, one "name|" line each.</summary>
    Protected Shared Function Saved(file As String) As String()
        Return IO.File.ReadAllLines(file).Select(Function(line) line.TrimEnd("|"c)).ToArray()
    End Function

    ''' <summary>Raises the control's own MouseClick, as a left click does.</summary>
    Protected Shared Sub MouseClick(control As Control)
        Raise(control, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>Raises an event of the control through its protected On... method.</summary>
    Protected Shared Sub Raise(control As Object, method As String, args As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {args})
    End Sub

    ''' <summary>
    ''' Runs the action; each window it opens meanwhile (a message box, a dialog) is handed to
    ''' the handler, and the titles of those windows are returned.
    ''' </summary>
    Protected Shared Function WithDialogs(handler As Action(Of Form), action As Action) As List(Of String)
        Dim titles As New List(Of String)
        Dim seen As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).ToList()
        Using timer As New Timer With {.Interval = 20}
            AddHandler timer.Tick, Sub()
                                       For Each opened As Form In Application.OpenForms.Cast(Of Form).ToList()
                                           If opened.Visible AndAlso Not seen.Contains(opened) Then
                                               seen.Add(opened)
                                               titles.Add(opened.Text)
                                               handler(opened)
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return titles
    End Function

    ''' <summary>Runs the action, answering each message box it shows with the given button.</summary>
    Protected Shared Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Return WithDialogs(Sub(box) box.DialogResult = answer, action)
    End Function
End Class
