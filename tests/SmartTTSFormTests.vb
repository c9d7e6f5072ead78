''' <summary>
''' Tests build the main form the way the application does, fill its text box, click its buttons and
''' check the words the voice writes to standard output. The constructor sends Console output into a
''' StringWriter made for each test. SpokenWords splits that buffer into words. WaitForWords polls
''' it so the tests can wait on speech that runs on another thread, with a limit instead of a fixed
''' sleep.
''' </summary>
Public Class SmartTTSFormTests

    ' What the voices speak to standard output; xunit makes a new one for each test.
    Private ReadOnly Spoken As New System.IO.StringWriter()

    Public Sub New()
        Console.SetOut(Spoken)
    End Sub

    ' The main form as the program makes it (My.MyApplication.OnCreateMainForm), shown.
    Private Shared Function ShowMainForm() As Form
        ' OnCreateMainForm and MainForm are not public, so the lookups need NonPublic and
        ' Instance, and CreateInstance is passed True so it accepts a non-public constructor.
        Dim Flags = System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance
        Dim AppType As Type = GetType(SmartTTS.SmartTTSForm).Assembly.GetType("SmartTTS.My.MyApplication")
        Dim App As Object = Activator.CreateInstance(AppType, True)
        AppType.GetMethod("OnCreateMainForm", Flags).Invoke(App, Nothing)
        Dim MainForm As Form = CType(AppType.GetProperty("MainForm", Flags).GetValue(App), Form)
        MainForm.Show()
        Return MainForm
    End Function

    Private Shared Function Find(ByVal MainForm As Form, ByVal Name As String) As Object
        ' Searches nested containers too and takes the first match, so a missing name throws. The
        ' result is typed Object, so calls such as PerformClick and Image are bound at run time.
        Return MainForm.Controls.Find(Name, True)(0)
    End Function

    Private Function SpokenWords() As String()
        ' Locks the console writer so the buffer is not read in the middle of a write from a
        ' speaking thread.
        SyncLock Console.Out
            Return Spoken.ToString().Split(CType(Nothing, Char()), StringSplitOptions.RemoveEmptyEntries)
        End SyncLock
    End Function

    Private Function WaitForWords(ByVal Count As Integer) As String()
        Dim Deadline As Date = Date.Now.AddSeconds(5)
        ' Gives up after five seconds and returns whatever words there are, so a failing assert
        ' shows what was actually spoken.
        While SpokenWords().Length < Count AndAlso Date.Now < Deadline
            System.Threading.Thread.Sleep(20)
        End While
        Return SpokenWords()
    End Function

    <Fact>
    Public Sub StartShowsTheTextBoxTheButtonsWithTheirImagesAndTheIcon()
        Using MainForm As Form = ShowMainForm()
            Assert.True(MainForm.Visible)
            Assert.Equal("SmartTTS", MainForm.Text)
            Assert.Equal(16, MainForm.Icon.Width)
            Assert.True(Find(MainForm, "SmartTTSTextBox").Multiline)
            For Each Name As String In {"PlayButton", "PauseButton", "ResumeButton"}
                Assert.NotNull(Find(MainForm, Name).Image)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PlaySpeaksTheTextInOrderWhileTheClickReturnsAtOnce()
        Using MainForm As Form = ShowMainForm()
            ' The double space adds no word, because the split drops empty entries.
            Find(MainForm, "SmartTTSTextBox").Text = "one two  three"
            Find(MainForm, "PlayButton").PerformClick()
            ' Each word takes 330 ms, so finding fewer than three words right after the click
            ' shows the click did not wait for the speech.
            Assert.True(SpokenWords().Length < 3)
            Assert.Equal({"one", "two", "three"}, WaitForWords(3))
        End Using
    End Sub

    <Fact>
    Public Sub PlayAgainStopsTheEarlierVoiceWhileItSpeaks()
        Using MainForm As Form = ShowMainForm()
            Find(MainForm, "SmartTTSTextBox").Text = "one two three"
            Find(MainForm, "PlayButton").PerformClick()
            WaitForWords(1)
            Find(MainForm, "SmartTTSTextBox").Text = "four five"
            ' This click happens within a word of "one", so the purge stops the first request
            ' before it reaches "two".
            Find(MainForm, "PlayButton").PerformClick()
            Assert.Equal({"one", "four", "five"}, WaitForWords(3))
        End Using
    End Sub

    <Fact>
    Public Sub PauseHoldsTheWordsLeftAndResumeSpeaksThem()
        Using MainForm As Form = ShowMainForm()
            Find(MainForm, "SmartTTSTextBox").Text = "one two three"
            Find(MainForm, "PlayButton").PerformClick()
            WaitForWords(1)
            Find(MainForm, "PauseButton").PerformClick()
            ' One second is about three words' pace, so "two" and "three" would both appear here
            ' if the pause did not hold them.
            System.Threading.Thread.Sleep(1000)
            Assert.Equal({"one"}, SpokenWords())
            Find(MainForm, "ResumeButton").PerformClick()
            Assert.Equal({"one", "two", "three"}, WaitForWords(3))
        End Using
    End Sub

    <Fact>
    Public Sub PauseAndResumeBeforeAnyPlayDoNothing()
        Using MainForm As Form = ShowMainForm()
            Find(MainForm, "PauseButton").PerformClick()
            Find(MainForm, "ResumeButton").PerformClick()
            Assert.Empty(SpokenWords())
        End Using
    End Sub

End Class
