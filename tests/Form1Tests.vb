Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports NauczycielSlowek

''' <summary>
''' Each test drives Form1 as a user would: it writes a word list, opens windows through Start,
''' clicks buttons or presses Enter, and answers modal boxes through Answering. xUnit makes a new
''' instance for every test, so the constructor resets the shared files before each one and Dispose
''' releases every window that test opened.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' The list format the tests compare against byte for byte: English word, slash, Polish word,
    ''' slash, CRLF. For example, after adding tree/drzewo the file must equal this text followed by
    ''' "tree/drzewo/" &amp; vbCrLf.
    ''' </summary>
    Private Const ThreePairs As String = "cat/kot/" & vbCrLf & "dog/pies/" & vbCrLf & "sun/słońce/" & vbCrLf
    ' The folder of NauczycielSlowek.exe, where the program keeps biblioteka\ and score.txt.
    Private ReadOnly folder As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    ''' <summary>
    ''' Holds each Form1 made by Start, so Dispose still releases them when an assertion fails
    ''' halfway through a test.
    ''' </summary>
    Private ReadOnly opened As New List(Of Form1)

    Public Sub New()
        ' Relative paths then resolve beside the program. One test moves the directory away
        ' afterwards to show score.txt is still found beside the executable.
        Environment.CurrentDirectory = folder
        ' Each test starts with no saved best score. Several tests assert that score.txt exists
        ' with length 0 after a start.
        File.Delete(Path.Combine(folder, "score.txt"))
        ' Several tests assert that this file is gone after saving or closing, so a leftover from
        ' an earlier test must not remain. The biblioteka folder has to exist, because File.Delete
        ' throws when the directory is missing.
        File.Delete(Library("tymczasowy.txt"))
    End Sub

    ''' <summary>Writes the word list beside the program and opens the main window as the program does.</summary>
    Private Function Start(ByVal list As String) As Form1
        ' Every call overwrites slowka.txt, so a second Start in the same test reads the list
        ' afresh. Passing "" gives a list with zero pairs.
        File.WriteAllText(Library("slowka.txt"), list)
        Dim f As New Form1()
        opened.Add(f)
        f.Show()
        ' Lets the Load handler and any queued messages run before the caller reads labels.
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Presses Enter in TextBox4, the answer box.</summary>
    Private Sub PressEnter(ByVal f As Form1)
        ' OnKeyDown is protected, so it is invoked through reflection. It raises KeyDown on
        ' TextBox4 directly, with no focus or real key message needed.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.TextBox4, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Pumps the window's messages, so its timers run, until the condition holds.</summary>
    Private Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until = Date.Now.AddSeconds(10)
        ' DoEvents lets WinForms timers fire on this thread, and the sleep keeps the loop from
        ' spinning. The loop gives up after ten seconds.
        Do Until condition() OrElse Date.Now > until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        ' After a timeout, this assertion fails the test instead of letting it hang.
        Assert.True(condition())
    End Sub

    Private Function Library(ByVal name As String) As String
        ' For example, Library("slowka.txt") gives folder/biblioteka/slowka.txt.
        Return Path.Combine(folder, "biblioteka", name)
    End Function

    Private Function Listing(ByVal f As Form1) As String
        ' Blank lines are dropped and the rest joined with "|", so a whole listing compares as one
        ' string, e.g. "cat - kot|dog - pies".
        Return String.Join("|", f.RichTextBox1.Lines.Where(Function(l) l <> ""))
    End Function

    Private Sub Add(ByVal f As Form1, ByVal english As String, ByVal polish As String)
        f.TextBox1.Text = english
        f.TextBox2.Text = polish
        ' If either box is empty, Button1 refuses the pair with a message box, so callers doing
        ' that wrap Add in Answering.
        f.Button1.PerformClick()
    End Sub

    ''' <summary>Opens the window, clears the list and adds tree/drzewo, which goes into tymczasowy.txt.</summary>
    Private Function StartWithTemporaryList() As Form1
        Dim f = Start(ThreePairs)
        ' Button15 empties the list and the current file name, so the following Add has no chosen
        ' file to write to.
        f.Button15.PerformClick()
        Add(f, "tree", "drzewo")
        Return f
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In opened
            f.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub StartShowsThePairCountAndEnablesPractice()
        Dim f = Start(ThreePairs)
        ' Label23 shows the pair count, and both practice buttons depend on it being above zero.
        Assert.Equal("3", f.Label23.Text)
        Assert.True(f.Button4.Enabled And f.Button6.Enabled)

        ' A second window in the same test, this time over an empty list: the count reads 0 and
        ' practice stays disabled.
        f = Start("")
        Assert.Equal("0", f.Label23.Text)
        Assert.False(f.Button4.Enabled Or f.Button6.Enabled)
    End Sub

    <Fact>
    Public Sub SecondStartOnAnEmptyScoreFileOpensTheWindow()
        Start(ThreePairs)
        ' Merely starting the program leaves an empty score.txt, which the second start must then
        ' read.
        Assert.Equal(0, New FileInfo(Path.Combine(folder, "score.txt")).Length)
        Dim f = Start(ThreePairs)
        Assert.True(f.Visible)
        ' With an empty score file, the best-score labels fall back to "-" and "0".
        Assert.Equal("-", f.Label13.Text)
        Assert.Equal("0", f.Label17.Text)
        Assert.Equal("3", f.Label23.Text)
    End Sub

    ''' <summary>A test round with one correct answer and a second draw, which scores 1.</summary>
    Private Function BeatBestScore() As Form1
        Dim f = Start(ThreePairs)
        ' Button6 makes the first draw of a test round. Label3 holds the English word even while
        ' it is hidden.
        f.Button6.PerformClick()
        f.TextBox4.Text = f.Label3.Text.ToUpper
        PressEnter(f)
        ' The first Enter checks the uppercase answer, which the Enter path accepts regardless of
        ' case. The second Enter draws again, and only then does Label16 read 1.
        PressEnter(f)
        Assert.Equal("1", f.Label16.Text)
        Return f
    End Function

    <Fact>
    Public Sub BestScoreIsSavedUnderTheGivenNameAndShownAtTheNextStart()
        ' Started from another folder, the program still keeps score.txt beside itself.
        Environment.CurrentDirectory = Path.GetTempPath()
        ' AddressOf evaluates BeatBestScore() when the delegate is built, before Answering starts
        ' its timer. So only the close is answered: its InputBox gets the name and OK.
        Dim seen = Answering(AddressOf BeatBestScore().Close, "OK", "Ala")
        ' The InputBox is titled User Input, and Answering reads no message text from it.
        Assert.Equal("User Input: ", seen.Single())
        Dim lines = File.ReadAllLines(Path.Combine(folder, "score.txt"))
        ' The first three lines are name, score and 0. The fourth is checked only against what the
        ' next start shows.
        Assert.Equal({"Ala", "1", "0"}, lines.Take(3))
        Dim f = Start(ThreePairs)
        Assert.Equal({"Ala", "1", "0", lines(3)}, {f.Label13.Text, f.Label17.Text, f.Label28.Text, f.Label30.Text})
    End Sub

    <Fact>
    Public Sub AnEmptyNameSavesNoBestScore()
        Assert.Equal("User Input: ", Answering(AddressOf BeatBestScore().Close, "OK", "").Single())
        ' An empty name still dismisses the box with OK, but nothing is written.
        Assert.Equal(0, New FileInfo(Path.Combine(folder, "score.txt")).Length)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesAsksTheUpdateServerThroughTheProxy()
        Dim f = Start(ThreePairs)
        ' Binding port 0 lets the OS pick a free port. Stopping the listener leaves that port with
        ' nobody listening yet.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        ' From here, every WebRequest goes to that port as a proxy. With no listener the request
        ' fails, and the program reports that there is no update.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        Dim seen = Answering(AddressOf f.SprawdzAktualizacjeToolStripMenuItem.PerformClick, "OK", Nothing)
        Assert.EndsWith(": Nie ma nowej aktualizacji", seen.Single())

        ' The stub serves folder/files. The program's request arrives there through the proxy with
        ' the full address in its request line.
        Dim server As New Thread(Sub() UpdateServer.Program.Main({port.ToString, Path.Combine(folder, "files")}))
        server.IsBackground = True
        server.Start()
        ' Retries the connection every 50 ms, about five seconds in all, so the click does not
        ' race the server's start.
        For i = 1 To 100
            Try
                Call New TcpClient("127.0.0.1", port).Close()
                Exit For
            Catch ex As SocketException
                Thread.Sleep(50)
            End Try
        Next
        ' With the server up, a Yes/No box appears instead. Answering No keeps the program from
        ' downloading anything.
        seen = Answering(AddressOf f.SprawdzAktualizacjeToolStripMenuItem.PerformClick, "No", Nothing)
        Assert.Equal("Aktualizacja: Istnieje nowa aktualizacja. Wersja 1.0.1, czy chcesz ją pobrać ?", seen.Single())
    End Sub

    <Fact>
    Public Sub AddAppendsThePairToTheCurrentList()
        Dim f = Start(ThreePairs)
        Add(f, "tree", "drzewo")
        ' The pair is appended to slowka.txt in list format, the listing is redrawn and the count
        ' rises to 4.
        Assert.Equal(ThreePairs & "tree/drzewo/" & vbCrLf, File.ReadAllText(Library("slowka.txt")))
        Assert.Equal("cat - kot|dog - pies|sun - słońce|tree - drzewo", Listing(f))
        Assert.Equal("4", f.Label23.Text)

        Dim seen = Answering(Sub() Add(f, "house", ""), "OK", Nothing)
        Assert.EndsWith(": Musisz wpisać słówko po angielsku i po polsku", seen.Single())
        Assert.Equal(ThreePairs & "tree/drzewo/" & vbCrLf, File.ReadAllText(Library("slowka.txt")))
        ' The refused pair does not lengthen the round: the fifth draw of four pairs ends it.
        f.Button6.PerformClick()
        ' Button6 was the first draw, and Enters then alternate between checking and drawing.
        ' Seven Enters reach the fourth pair's check, so the eighth, inside Answering, is the
        ' fifth draw.
        For i = 1 To 7
            PressEnter(f)
        Next
        seen = Answering(Sub() PressEnter(f), "OK", Nothing)
        Assert.EndsWith(": wykorzystałeś wszystkie słówka, musisz zacząć od nowa", seen.Single())
    End Sub

    <Fact>
    Public Sub AddWithNoListChosenWritesTheTemporaryList()
        Dim f = StartWithTemporaryList()
        Assert.Equal("tree/drzewo/" & vbCrLf, File.ReadAllText(Library("tymczasowy.txt")))
        ' The path may be written with backslashes, so they are turned into "/" to match
        ' Path.Combine on a platform that uses "/".
        Assert.Equal(Library("tymczasowy.txt"), f.ToolStripTextBox1.Text.Replace("\", "/"))
        Assert.Equal("tree - drzewo", Listing(f))
        Assert.Equal("1", f.Label23.Text)
    End Sub

    <Fact>
    Public Sub ListAllRereadsTheCurrentList()
        Dim f = Start(ThreePairs)
        ' The file changes on disk behind the open window, so a passing check shows that Button2
        ' reads the disk rather than its earlier listing.
        File.AppendAllText(Library("slowka.txt"), "tree/drzewo/" & vbCrLf)
        f.Button2.PerformClick()
        Assert.Equal("cat - kot|dog - pies|sun - słońce|tree - drzewo", Listing(f))
        Assert.Equal("4", f.Label23.Text)
    End Sub

    <Fact>
    Public Sub ImportReplacesTheListAndExportAppendsToIt()
        File.WriteAllText(Library("inna.txt"), "tree/drzewo/" & vbCrLf & "house/dom/" & vbCrLf)
        Dim f = Start(ThreePairs)
        ' Button10 opens a file dialog. Answering types the path and presses Open, and the list is
        ' replaced: 2 pairs.
        Answering(AddressOf f.Button10.PerformClick, "Open", Library("inna.txt"))
        Assert.Equal("tree - drzewo|house - dom", Listing(f))
        Assert.Equal("2", f.Label23.Text)

        ' A fresh start rewrites slowka.txt, so Button14's result is the three original pairs plus
        ' two: 5.
        f = Start(ThreePairs)
        Answering(AddressOf f.Button14.PerformClick, "Open", Library("inna.txt"))
        Assert.Equal("cat - kot|dog - pies|sun - słońce|tree - drzewo|house - dom", Listing(f))
        Assert.Equal("5", f.Label23.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesTheTemporaryListToTheChosenFile()
        Dim saved = Library("zapisana.txt")
        ' Ensures the file's content comes only from this save.
        File.Delete(saved)
        Dim f = StartWithTemporaryList()
        Add(f, "house", "dom")
        Answering(AddressOf f.Button11.PerformClick, "Save", saved)
        Assert.Equal("tree/drzewo/" & vbCrLf & "house/dom/" & vbCrLf, File.ReadAllText(saved))
        Assert.False(File.Exists(Library("tymczasowy.txt")))
        ' The chosen file becomes the current list, and the temporary file is deleted.
        Assert.Equal(saved, f.ToolStripTextBox1.Text)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheListAndDisablesPractice()
        Dim f = Start(ThreePairs)
        f.Button15.PerformClick()
        Assert.Equal({"0", "", ""}, {f.Label23.Text, f.RichTextBox1.Text, f.ToolStripTextBox1.Text})
        ' Clearing disables every practice and check button, not only the start buttons.
        Assert.False(f.Button4.Enabled Or f.Button5.Enabled Or f.Button6.Enabled Or f.Button8.Enabled)
        ' With no list chosen, "Ręczne zmiany" and a refused Dodaj have no file to open.
        f.Button3.PerformClick()
        ' Even with no list, an add with both words empty is refused and the count stays at 0.
        Dim seen = Answering(Sub() Add(f, "", ""), "OK", Nothing)
        Assert.EndsWith(": Musisz wpisać słówko po angielsku i po polsku", seen.Single())
        Assert.Equal("0", f.Label23.Text)
    End Sub

    <Fact>
    Public Sub TrainingShowsBothWordsThenHidesTheEnglishOneAndChecksAnswers()
        Dim f = Start(ThreePairs)
        ' TrackBar1 sets how long the English word stays visible. A low value keeps each WaitFor
        ' short.
        f.TrackBar1.Value = 1
        Dim drawn As New List(Of String)
        For i = 1 To 3
            ' Later draws come from Enter after a checked answer.
            If i = 1 Then f.Button4.PerformClick() Else PressEnter(f)
            drawn.Add(f.Label3.Text & "/" & f.Label4.Text & "/")
            Assert.True(f.Label3.Visible And Not f.TextBox4.Enabled)
            ' During the delay, TextBox4 stays disabled. A timer hides the word and then enables
            ' the answer box.
            WaitFor(Function() Not f.Label3.Visible)
            Assert.True(f.TextBox4.Enabled)
            ' The second answer is wrong. The others are uppercase, which Enter accepts, unlike
            ' Button8.
            f.TextBox4.Text = If(i = 2, "wrong", f.Label3.Text.ToUpper)
            PressEnter(f)
            Assert.True(f.Label3.Visible)
            Assert.Equal(If(i = 2, Color.Red, Color.LightGreen), f.Label3.ForeColor)
            ' Label21 counts the draws: 1, 2, 3.
            Assert.Equal(i.ToString, f.Label21.Text)
        Next
        ' Both sides are sorted, so this checks only that each pair was drawn once, in any order.
        Assert.Equal(ThreePairs.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).OrderBy(Function(p) p), drawn.OrderBy(Function(p) p))
        ' The fourth draw from three pairs ends the round with a message and disables both start
        ' buttons.
        Dim seen = Answering(Sub() PressEnter(f), "OK", Nothing)
        Assert.EndsWith(": wykorzystałeś wszystkie słówka, musisz zacząć od nowa", seen.Single())
        Assert.False(f.Button4.Enabled Or f.Button6.Enabled)
    End Sub

    <Fact>
    Public Sub CheckButtonsRevealAndCompareCaseSensitively()
        Dim f = Start(ThreePairs)
        f.Button6.PerformClick()
        Assert.False(f.Label3.Visible)
        ' Button5 reveals the hidden pair, which must be one of the list's lines.
        f.Button5.PerformClick()
        Assert.True(f.Label3.Visible)
        Assert.Contains(f.Label3.Text & "/" & f.Label4.Text & "/", ThreePairs)

        f.TextBox4.Text = f.Label3.Text.ToUpper
        ' Button8 compares exactly. An uppercase answer turns the word red and Label8 stays at 0,
        ' while the exact word turns it green and counts 1.
        f.Button8.PerformClick()
        Assert.Equal(Color.Red, f.Label3.ForeColor)
        Assert.Equal("0", f.Label8.Text)
        f.TextBox4.Text = f.Label3.Text
        f.Button8.PerformClick()
        Assert.Equal(Color.LightGreen, f.Label3.ForeColor)
        Assert.Equal("1", f.Label8.Text)
    End Sub

    <Fact>
    Public Sub TestShowsOnlyThePolishWordAndScores()
        Dim f = Start(ThreePairs)
        f.Button6.PerformClick()
        Assert.False(f.Label3.Visible)
        Assert.Contains("/" & f.Label4.Text & "/", ThreePairs)
        f.TextBox4.Text = f.Label3.Text
        ' Trace: the correct answer is checked, Enter draws the second pair, and "wrong" is
        ' checked. That leaves Label8 at 1 and Label21 at 2, and the third draw sets Label10 and
        ' Label16 to 2.
        PressEnter(f)
        PressEnter(f)
        f.TextBox4.Text = "wrong"
        PressEnter(f)
        Assert.Equal({"1", "2"}, {f.Label8.Text, f.Label21.Text})
        PressEnter(f)
        Assert.Equal({"2", "2"}, {f.Label10.Text, f.Label16.Text})
    End Sub

    <Fact>
    Public Sub StopRestartStartsAFreshRoundWithEveryPair()
        Dim f = Start(ThreePairs)
        f.Button6.PerformClick()
        PressEnter(f)
        PressEnter(f)
        PressEnter(f)
        PressEnter(f)
        ' After two draws, Button7 resets the draw count and placeholder labels and re-enables
        ' both start buttons.
        f.Button7.PerformClick()
        Assert.Equal({"0", "xxxxxx", "xxxxxx"}, {f.Label21.Text, f.Label3.Text, f.Label4.Text})
        Assert.True(f.Label3.Visible And f.Button4.Enabled And f.Button6.Enabled)
        Dim seen = Answering(
            Sub()
                ' Button6 plus four Enters make three draws. If pairs used earlier stayed used,
                ' the third draw would open the all-used box, but Assert.Empty shows no box
                ' appeared.
                f.Button6.PerformClick()
                PressEnter(f)
                PressEnter(f)
                PressEnter(f)
                PressEnter(f)
            End Sub, "OK", Nothing)
        Assert.Empty(seen)
    End Sub

    <Fact>
    Public Sub SliderShowsTheDelay()
        Dim f = Start(ThreePairs)
        f.TrackBar1.Value = 5
        ' Setting Value does not raise Scroll, so OnScroll is invoked through reflection to run
        ' the handler that writes Label31.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.TrackBar1, {EventArgs.Empty})
        Assert.Equal("2 sec", f.Label31.Text)
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutWindow()
        Dim f = Start(ThreePairs)
        f.OAutorzeToolStripMenuItem.PerformClick()
        Dim about = Application.OpenForms.OfType(Of Form2).Single()
        Assert.Equal("O programie", about.Text)
        Assert.Equal("Nauczyciel słówek 1.0.0.0", about.Label1.Text)
        ' Form2 is not in opened, so the test closes it itself.
        about.Close()
    End Sub

    <Fact>
    Public Sub ClosingOffersToSaveTheTemporaryList()
        Dim saved = Library("zamkniecie.txt")
        File.Delete(saved)
        Dim f = StartWithTemporaryList()
        ' Answers go in pairs, in order: Yes to the save question, then the path and Save in the
        ' dialog. seen(0) is the question box.
        Dim seen = Answering(AddressOf f.Close, "Yes", Nothing, "Save", saved)
        Assert.Equal("caption: Nie zapisałeś tymczasowej listy słówek czy chcesz ją zapisać?", seen(0))
        Assert.Equal("tree/drzewo/" & vbCrLf, File.ReadAllText(saved))
        Assert.False(File.Exists(Library("tymczasowy.txt")))

        f = StartWithTemporaryList()
        ' Declining also removes the temporary file.
        Answering(AddressOf f.Close, "No", Nothing)
        Assert.False(File.Exists(Library("tymczasowy.txt")))
    End Sub
End Class
