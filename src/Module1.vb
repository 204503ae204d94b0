''' <summary>
''' Values shared by the forms: the delays that General Settings saves, the macro texts that
''' Macro Settings saves, and the pause taken between announcements.
''' </summary>
Module Module1

    Public TalkDelay As Double
    Public ESPDelay As Double

    Public macro1, macro2, macro3, macro4, macro5, macro6, macro7, macro8 As String
    Public macro9, macro10, macro11, macro12, macro13, macro14, macro15, macro16 As String

    ''' <summary>
    ''' Waits the given number of seconds while the window keeps handling its messages.
    ''' </summary>
    Public Sub Delay(ByVal seconds As Double)
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do While Date.Now < until
            Application.DoEvents()
            System.Threading.Thread.Sleep(10)
        Loop
    End Sub

End Module
