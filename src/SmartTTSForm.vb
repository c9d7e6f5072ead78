Imports SpeechLib

Public Class SmartTTSForm

    Private Voice As SpeechLib.SpVoice

    Private Sub PlayButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayButton.Click
        ' Each click stops the earlier voice and makes a new one, so Pause and Resume reach the one speaking.
        If Voice IsNot Nothing Then
            Voice.Speak(String.Empty, SpeechVoiceSpeakFlags.SVSFlagsAsync Or SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
        End If
        Voice = New SpVoice
        ' Async returns at once, keeping the form responsive while speech plays.
        Voice.Speak(SmartTTSTextBox.Text, SpeechVoiceSpeakFlags.SVSFlagsAsync)
    End Sub

    Private Sub PauseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseButton.Click
        If Voice IsNot Nothing Then
            Voice.Pause()
        End If
    End Sub

    Private Sub ResumeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResumeButton.Click
        If Voice IsNot Nothing Then
            Voice.Resume()
        End If
    End Sub

End Class
