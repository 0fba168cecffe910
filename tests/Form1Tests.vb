Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports NauczycielSlowek

Public Class Form1Tests
    Implements IDisposable

    Private Const ThreePairs As String = "cat/kot/" & vbCrLf & "dog/pies/" & vbCrLf & "sun/słońce/" & vbCrLf
    ' The folder of NauczycielSlowek.exe, where the program keeps biblioteka\ and score.txt.
    Private ReadOnly folder As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    Private ReadOnly opened As New List(Of Form1)

    Public Sub New()
        Environment.CurrentDirectory = folder
        File.Delete(Path.Combine(folder, "score.txt"))
        File.Delete(Path.Combine(folder, "biblioteka", "tymczasowy.txt"))
    End Sub

    ''' <summary>Writes the word list beside the program and opens the main window as the program does.</summary>
    Private Function Start(ByVal list As String) As Form1
        File.WriteAllText(Path.Combine(folder, "biblioteka", "slowka.txt"), list)
        Dim f As New Form1()
        opened.Add(f)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Presses Enter in TextBox4, the answer box.</summary>
    Private Sub PressEnter(ByVal f As Form1)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.TextBox4, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Closes the window, answering its boxes in order with the given button and text pairs.</summary>
    Private Function Close(ByVal f As Form1, ByVal ParamArray answers As String()) As Dialogs
        Dim d As New Dialogs()
        For i = 0 To answers.Length - 1 Step 2
            d.Answer(answers(i), answers(i + 1))
        Next
        f.Close()
        Application.DoEvents()
        d.Dispose()
        Return d
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In opened
            f.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub StartShowsThePairCountAndEnablesPractice()
        Dim f = Start(ThreePairs)
        Assert.Equal("3", f.Label23.Text)
        Assert.True(f.Button4.Enabled And f.Button6.Enabled)

        f = Start("")
        Assert.Equal("0", f.Label23.Text)
        Assert.False(f.Button4.Enabled Or f.Button6.Enabled)
    End Sub

    <Fact>
    Public Sub SecondStartOnAnEmptyScoreFileOpensTheWindow()
        Start(ThreePairs)
        Assert.Equal(0, New FileInfo(Path.Combine(folder, "score.txt")).Length)
        Dim f = Start(ThreePairs)
        Assert.True(f.Visible)
        Assert.Equal("-", f.Label13.Text)
        Assert.Equal("0", f.Label17.Text)
        Assert.Equal("3", f.Label23.Text)
    End Sub

    ''' <summary>A test round with one correct answer and a second draw, which scores 1.</summary>
    Private Function BeatBestScore() As Form1
        Dim f = Start(ThreePairs)
        f.Button6.PerformClick()
        f.TextBox4.Text = f.Label3.Text.ToUpper
        PressEnter(f)
        PressEnter(f)
        Assert.Equal("1", f.Label16.Text)
        Return f
    End Function

    <Fact>
    Public Sub BestScoreIsSavedUnderTheGivenNameAndShownAtTheNextStart()
        Dim seen = Close(BeatBestScore(), "OK", "Ala").Seen
        Assert.Equal("User Input: ", seen.Single())
        Dim lines = File.ReadAllLines(Path.Combine(folder, "score.txt"))
        Assert.Equal({"Ala", "1", "0"}, lines.Take(3))
        Dim f = Start(ThreePairs)
        Assert.Equal({"Ala", "1", "0", lines(3)}, {f.Label13.Text, f.Label17.Text, f.Label28.Text, f.Label30.Text})
    End Sub

    <Fact>
    Public Sub AnEmptyNameSavesNoBestScore()
        Close(BeatBestScore(), "OK", "")
        Assert.Equal(0, New FileInfo(Path.Combine(folder, "score.txt")).Length)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesAsksTheUpdateServerThroughTheProxy()
        Dim f = Start(ThreePairs)
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        Using d As New Dialogs()
            d.Answer("OK")
            f.SprawdzAktualizacjeToolStripMenuItem.PerformClick()
            Assert.EndsWith(": Nie ma nowej aktualizacji", d.Seen.Single())
        End Using

        Dim server As New Thread(Sub() UpdateServer.Program.Main({port.ToString, Path.Combine(folder, "files")}))
        server.IsBackground = True
        server.Start()
        For i = 1 To 100
            Try
                Call New TcpClient("127.0.0.1", port).Close()
                Exit For
            Catch ex As SocketException
                Thread.Sleep(50)
            End Try
        Next
        Using d As New Dialogs()
            d.Answer("No")
            f.SprawdzAktualizacjeToolStripMenuItem.PerformClick()
            Assert.Equal("Aktualizacja: Istnieje nowa aktualizacja. Wersja 1.0.1, czy chcesz ją pobrać ?", d.Seen.Single())
        End Using
    End Sub
End Class
