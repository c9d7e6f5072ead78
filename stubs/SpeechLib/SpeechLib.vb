' Stand-in for SpeechLib, the interop of the Windows SAPI speech engine, and its audio output, which can't be had here:
' a voice speaks its text to standard output, a word a line, at a speaking pace.
Public Enum SpeechVoiceSpeakFlags
    SVSFlagsAsync = 1
End Enum

Public Class SpVoice

    ' Set while the voice may speak; Pause resets it and the voice holds before its next word.
    Private ReadOnly Speaking As New System.Threading.ManualResetEvent(True)

    Public Sub Speak(ByVal Text As String, ByVal Flags As SpeechVoiceSpeakFlags)
        Dim Words As String() = Text.Split(CType(Nothing, Char()), System.StringSplitOptions.RemoveEmptyEntries)
        If (Flags And SpeechVoiceSpeakFlags.SVSFlagsAsync) = 0 Then
            SpeakWords(Words)
        Else
            Dim Speaker As New System.Threading.Thread(Sub() SpeakWords(Words))
            Speaker.IsBackground = True
            Speaker.Start()
        End If
    End Sub

    Private Sub SpeakWords(ByVal Words As String())
        For Each Word As String In Words
            Speaking.WaitOne()
            System.Console.WriteLine(Word)
            System.Threading.Thread.Sleep(330)
        Next
    End Sub

    Public Sub Pause()
        Speaking.Reset()
    End Sub

    Public Sub [Resume]()
        Speaking.Set()
    End Sub

End Class
