' Stand-in for SpeechLib, the interop of the Windows SAPI speech engine, and its audio output, which can't be had here:
' a voice speaks its text to standard output, a word a line, at a speaking pace.
Public Enum SpeechVoiceSpeakFlags
    SVSFlagsAsync = 1
    SVSFPurgeBeforeSpeak = 2
End Enum

Public Class SpVoice

    ' Set while the voice may speak; Pause resets it and the voice holds before its next word.
    Private ReadOnly Speaking As New System.Threading.ManualResetEvent(True)

    ' Set when a later Speak purges the requests before it; each request keeps the one in force when it was made.
    Private Purged As New System.Threading.ManualResetEvent(False)

    Public Sub Speak(ByVal Text As String, ByVal Flags As SpeechVoiceSpeakFlags)
        If (Flags And SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak) <> 0 Then
            Purged.Set()
            Purged = New System.Threading.ManualResetEvent(False)
        End If
        Dim Purge As System.Threading.WaitHandle = Purged
        Dim Words As String() = Text.Split(CType(Nothing, Char()), System.StringSplitOptions.RemoveEmptyEntries)
        If (Flags And SpeechVoiceSpeakFlags.SVSFlagsAsync) = 0 Then
            SpeakWords(Words, Purge)
        Else
            Dim Speaker As New System.Threading.Thread(Sub() SpeakWords(Words, Purge))
            Speaker.IsBackground = True
            Speaker.Start()
        End If
    End Sub

    Private Sub SpeakWords(ByVal Words As String(), ByVal Purge As System.Threading.WaitHandle)
        For Each Word As String In Words
            ' Holds while paused; a purge ends the request, paused or not.
            If System.Threading.WaitHandle.WaitAny({Purge, Speaking}) = 0 Then
                Return
            End If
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
