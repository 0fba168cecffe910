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
End Class
