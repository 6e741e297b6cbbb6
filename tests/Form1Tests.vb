''' <summary>
''' Runs the dictionary's jobs through Form1 as a user would, on a db.txt that each test writes
''' into a fresh working folder.
''' </summary>
Public Class Form1Tests
    Const Db As String = "ui, ran vulh a hau thin" & vbLf & "dog, a pet animal that barks" & vbLf &
        "arsi, zan a van a eng thin te" & vbLf & "star, a point of light in the night sky" & vbLf &
        "thla, zan a eng thin" & vbLf & "moon, the light of the night sky" & vbLf

    Private Function Start(ByVal db As String) As m2e_d.Form1
        ' Each call moves the process's working folder to a new random temp folder, so the
        ' relative db.txt used by the form and by the test resolve there and tests don't see each
        ' other's files; the folders are left behind.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' Passing Nothing leaves the folder without db.txt, which the first test uses to check
        ' that the form then starts with an empty list.
        If db IsNot Nothing Then File.WriteAllText("db.txt", db)
        Dim form As New m2e_d.Form1()
        form.Show()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        ' Searches child controls at every depth by name and takes the first match; an unknown
        ' name throws at the index, failing the test.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Items(ByVal form As Form) As String
        Return String.Join(" ", Find(Of ListBox)(form, "ListBox1").Items.Cast(Of String)())
    End Function

    Private Shared Function Shown(ByVal form As Form) As String
        ' Joins the two boxes with "|", so a cleared pair reads "|" as in the search test.
        Return Find(Of RichTextBox)(form, "RichTextBox1").Text & "|" & Find(Of RichTextBox)(form, "RichTextBox2").Text
    End Function

    ''' <summary>Hands each window that opens over the form, modal ones included, to answer.</summary>
    Private Shared Function Answering(ByVal answer As Action(Of Form)) As Timer
        Dim timer As New Timer With {.Interval = 300}
        ' Each tick hands the newest entry of OpenForms to answer; with nothing open over it that
        ' is the main form itself, which is why callers check for it. These timer ticks also run
        ' inside a modal dialog's message loop, so they can answer windows that block the test's
        ' own call.
        AddHandler timer.Tick, Sub() answer(Application.OpenForms(Application.OpenForms.Count - 1))
        timer.Start()
        Return timer
    End Function

    Private Shared Function Run(ByVal file As String, ByVal args As String) As Process
        ' Output is redirected so a server's printed lines can be read after it is killed;
        ' redirection needs UseShellExecute off.
        Return Process.Start(New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
    End Function

    Private Shared Function Serve(ByVal args As String) As Process
        ' -u stops Python buffering its output, so what the server printed is in the pipe when it
        ' is killed.
        Dim server = Run("/usr/bin/python3", "-u -m " & args)
        ' A fixed two-second wait gives the server time to start listening; there is no readiness
        ' check.
        Threading.Thread.Sleep(2000)
        Return server
    End Function

    Private Shared Function Until(ByVal done As Func(Of Boolean)) As Boolean
        Dim watch = Stopwatch.StartNew()
        ' Polls every half second for up to 90 seconds; the check after the loop decides the
        ' result, so a condition met at the deadline still passes.
        While Not done() AndAlso watch.Elapsed.TotalSeconds < 90
            Threading.Thread.Sleep(500)
        End While
        Return done()
    End Function

    <Fact>
    Public Sub StartListsTheMizoWordsSorted()
        Using form = Start(Db)
            ' Only the first, third and fifth lines appear, sorted as arsi, thla, ui, and the
            ' first direction button starts checked.
            Assert.Equal("arsi thla ui", Items(form))
            Assert.True(Find(Of RadioButton)(form, "RadioButton1").Checked)
        End Using
        Using form = Start(Nothing)
            Assert.Equal("", Items(form))
        End Using
    End Sub

    <Fact>
    Public Sub LookUpShowsTranslationAndDescriptionBothWays()
        Using form = Start(Db)
            Find(Of ListBox)(form, "ListBox1").SelectedItem = "ui"
            ' The first box gets the English word and its description on two lines; the second
            ' gets the Mizo description with the space after the comma kept.
            Assert.Equal("dog" & vbCrLf & "a pet animal that barks| ran vulh a hau thin", Shown(form))
            Find(Of RadioButton)(form, "RadioButton2").Checked = True
            Find(Of ListBox)(form, "ListBox1").SelectedItem = "moon"
            Assert.Equal("thla" & vbCrLf & "zan a eng thin| the light of the night sky", Shown(form))
        End Using
    End Sub

    <Fact>
    Public Sub SearchKeepsMatchingLinesAndShowsTheFirst()
        Using form = Start(Db)
            ' Upper-case ZAN matches the lower-case zan in the arsi and thla descriptions, so
            ' matching ignores case and looks past the word; the first match, arsi, is shown.
            Find(Of TextBox)(form, "TextBox1").Text = "ZAN"
            Assert.Equal("arsi thla", Items(form))
            Assert.Equal("star" & vbCrLf & "a point of light in the night sky| zan a van a eng thin te", Shown(form))
            Find(Of TextBox)(form, "TextBox1").Text = "zanq"
            Assert.Equal("", Items(form))
            Assert.Equal("|", Shown(form))
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingDirectionListsTheOtherLanguage()
        Using form = Start(Db)
            Find(Of RadioButton)(form, "RadioButton2").Checked = True
            Assert.Equal("dog moon star", Items(form))
            Assert.Equal("English word list", Find(Of Label)(form, "Label1").Text)
            Find(Of TextBox)(form, "TextBox1").Text = "NIGHT"
            Assert.Equal("moon star", Items(form))
            Find(Of RadioButton)(form, "RadioButton1").Checked = True
            ' TextBox1 still holds NIGHT, yet all three Mizo words return, so switching direction
            ' relists without the search.
            Assert.Equal("arsi thla ui", Items(form))
            Assert.Equal("Mizo Tawng", Find(Of GroupBox)(form, "GroupBox1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub EditDatabaseShowsTheFormatThenOpensDbTxtInTheEditor()
        ' Every window opening over the form is closed, so the click can return.
        Using form = Start(Db), answer = Answering(Sub(top) If top IsNot form Then top.Close())
            Try
                Find(Of Button)(form, "Button1").PerformClick()
                Assert.True(Until(Function()
                                      ' pgrep exits with 0 only when some command line contains
                                      ' notepad.exe followed by db.txt.
                                      Dim pgrep = Run("pgrep", "-f ""notepad.exe .*db.txt""")
                                      pgrep.WaitForExit()
                                      Return pgrep.ExitCode = 0
                                  End Function))
            Finally
                ' Stops the wineserver, ending every Wine program started, so the editor does not
                ' outlive the test.
                Run("wineserver", "-k").WaitForExit()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RestoreDownloadsTheSitesDbTxtOverTheSpoiltOne()
        Dim site = Path.Combine(AppContext.BaseDirectory, "db.txt")
        ' The served folder is the test output folder, whose db.txt is the expected result of the
        ' restore.
        Using form = Start("spoilt"), server = Serve("http.server 8017 --bind 127.0.0.1 --directory " & AppContext.BaseDirectory)
            Try
                File.Copy(Path.Combine(AppContext.BaseDirectory, "updater.vbs"), "updater.vbs")
                Find(Of Button)(form, "Button2").PerformClick()
                ' Waits until the working db.txt reads the same as the served one.
                Assert.True(Until(Function() File.ReadAllText("db.txt") = File.ReadAllText(site)))
            Finally
                server.Kill()
                Run("wineserver", "-k").WaitForExit()
            End Try
            Using again As New m2e_d.Form1()
                again.Show()
                ' A fresh form reads the restored file; the checked word is not in "spoilt", so it
                ' can only come from the download.
                Assert.Contains("ṭawng", Items(again))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MsgMeMailsTheMessageToTheAuthor()
        Using form = Start(Db), server = Serve("aiosmtpd -n -l 127.0.0.1:2525")
            Using answer = Answering(Sub(top)
                                         ' The box is filled only while empty; the send clears it
                                         ' and closes the window, so later ticks do not resend.
                                         If TypeOf top Is m2e_d.msgme AndAlso Find(Of TextBox)(top, "TextBox1").Text = "" Then
                                             Find(Of TextBox)(top, "TextBox1").Text = "Please add more words"
                                             ' Sent later, so that the timer goes on to answer the message box it shows.
                                             top.BeginInvoke(New MethodInvoker(AddressOf Find(Of Button)(top, "Button1").PerformClick))
                                         ElseIf top IsNot form Then
                                             top.Close()
                                         End If
                                     End Sub)
                ' Label has no PerformClick, so its protected OnClick is invoked by reflection to
                ' raise Click as a user's click would.
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Find(Of Label)(form, "Label3"), {EventArgs.Empty})
            End Using
            server.Kill()
            ' Killing the server closes its output, so ReadToEnd returns everything it printed,
            ' including the received message.
            Assert.Contains("Please add more words", server.StandardOutput.ReadToEnd())
        End Using
    End Sub
End Class
