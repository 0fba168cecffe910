' Vocabulary drill form that keeps a word list as slash-separated pairs in a text file and loads
' it into ar, where each even index holds the first word of a pair and the next odd index holds
' its partner. The list can be loaded, appended to and saved, and it is shown in RichTextBox1.
' Training (Button4) and test (Button6) modes draw pairs through Losowanie or Losowanie2, which
' both rely on Losuj. The drawn partner word is shown in Label4 and the user types the first word
' into TextBox4. kontroler, wylosowane and the mode flags are shared by every handler, and Button7
' must reset them before a new round.
Imports System.IO
Imports System.ComponentModel
Imports System.Net

Public Class Form1
    Dim FileName As String
    ''' <summary>
    ''' Flat result of splitting the whole file on "/": "a/b/c/d/" gives {"a","b","c","d",""}, so
    ''' the last element is always the empty tail after the final slash.
    ''' </summary>
    Dim ar() As String
    ''' <summary>
    ''' Holds the pair currently drawn: element 0 is the expected answer (copied to Label3) and
    ''' element 1 is the prompt (copied to Label4).
    ''' </summary>
    Dim los(1) As String
    Dim FileNum As Integer
    Dim FileNum2 As Integer
    ''' <summary>
    ''' Lines from the list file are concatenated here without separators, so every line must end
    ''' with "/" or its last word merges with the next line's first word.
    ''' </summary>
    Dim textline As String = ""
    ''' <summary>
    ''' Number of successful draws in test mode; Losowanie2 shows it before incrementing, so it
    ''' equals the number of words already answered.
    ''' </summary>
    Dim losowan As Integer = 0
    Dim score As Integer = 0
    ''' <summary>
    ''' True when the next Enter in TextBox4 checks the answer, False when it draws the next word.
    ''' </summary>
    Dim doSprawdzenia As Boolean
    Dim test As Boolean = False
    Dim trening As Boolean = False
    ''' <summary>
    ''' Answer attempts in the current round; Button7 resets it to zero, but scoring in Button8 does
    ''' not touch it.
    ''' </summary>
    Dim proba As Integer = 0
    ''' <summary>
    ''' Pairs still available in this round; each draw decrements it, and a value of 0 makes the
    ''' next draw report that all words are used.
    ''' </summary>
    Dim kontroler As Integer
    ''' <summary>
    ''' One flag per index of ar that Losuj has already returned. This includes even indices that
    ''' the draw loops reject, so those are never retried.
    ''' </summary>
    Dim wylosowane(10000) As Boolean
    Dim minuty As Integer
    ''' <summary>
    ''' Reads the default list and the stored best score at startup and creates either file empty if
    ''' it is missing. Label23 and kontroler then get the pair count.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TrackBar1.Value = 3
        Label31.Text = (TrackBar1.Value * 0.4).ToString + " sec"
        TextBox2.Enabled = False
        doSprawdzenia = True
        If File.Exists(My.Application.Info.DirectoryPath & "\biblioteka\slowka.txt") Then
            FileNum = FreeFile()
            FileOpen(FileNum, My.Application.Info.DirectoryPath & "\biblioteka\slowka.txt", OpenMode.Input)
            ' Only the split after the last line matters, because ar is rebuilt from the full
            ' accumulated text on every pass.
            Do Until EOF(FileNum)
                textline = textline & LineInput(FileNum)
                ar = textline.Split("/"c)
            Loop
            FileClose(FileNum)
            ToolStripTextBox1.Text = My.Application.Info.DirectoryPath & "\biblioteka\slowka.txt"
        Else
            File.Create(My.Application.Info.DirectoryPath & "\biblioteka\slowka.txt").Dispose()
            ToolStripTextBox1.Text = My.Application.Info.DirectoryPath & "\biblioteka\slowka.txt"
        End If


        ' score.txt holds four lines, name, score, Label19 value and date, in the order
        ' Form1_Closing writes them; they land in Label13, Label17, Label28 and Label30.
        If File.Exists(My.Application.Info.DirectoryPath & "\score.txt") Then
            FileNum2 = FreeFile()
            FileOpen(FileNum2, My.Application.Info.DirectoryPath & "\score.txt", OpenMode.Input)
            ' An empty score.txt, as the first start leaves it, means no best score yet.
            If Not EOF(FileNum2) Then
                Label13.Text = LineInput(FileNum2)
                Label17.Text = LineInput(FileNum2)
                Label28.Text = LineInput(FileNum2)
                Label30.Text = LineInput(FileNum2)
            End If
            FileClose(FileNum2)
        Else

            File.Create(My.Application.Info.DirectoryPath + "\score.txt").Dispose()
        End If

        ' With an empty file the loop never runs and ar stays Nothing; a one-element array makes
        ' the count below come out as 0, which disables the drill buttons through
        ' Label23_TextChanged.
        If ar Is Nothing Then ReDim ar(0)
        ' The trailing empty element is excluded, e.g. length 5 gives (5-1)/2 = 2 pairs. This is a
        ' whole number only if every pair ends with "/".
        Label23.Text = (((ar.Length) - 1) / 2)
        kontroler = ((ar.Length) - 1) / 2
        ToolStripTextBox1.Text = My.Application.Info.DirectoryPath + "\biblioteka\slowka.txt"
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        TextBox2.Enabled = True
    End Sub

    ''' <summary>
    ''' Appends the pair from TextBox1/TextBox2 as one line "first/second/" to the current list
    ''' file, then reloads and redisplays the whole list. With no current path (after Button15), the
    ''' pair goes to tymczasowy.txt, which File.Create truncates first.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            MsgBox("Musisz wpisać słówko po angielsku i po polsku")
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox2.Enabled = False
            Exit Sub
        ElseIf ToolStripTextBox1.Text = "" Then

            File.Create(My.Application.Info.DirectoryPath & "\biblioteka\tymczasowy.txt").Dispose()

            ToolStripTextBox1.Text = My.Application.Info.DirectoryPath + "\biblioteka\tymczasowy.txt"
            Dim a As Integer = FreeFile()
            FileOpen(a, ToolStripTextBox1.Text, OpenMode.Append)
            PrintLine(a, TextBox1.Text & "/" & TextBox2.Text & "/")
            FileClose(a)
            ToolStripTextBox1.Text = My.Application.Info.DirectoryPath + "\biblioteka\tymczasowy.txt"
        Else
            Dim a As Integer = FreeFile()
            FileOpen(a, ToolStripTextBox1.Text, OpenMode.Append)
            PrintLine(a, TextBox1.Text & "/" & TextBox2.Text & "/")
            FileClose(a)
        End If
        ' Reloading from disk keeps ar in the same layout as the file, including the trailing
        ' empty element.
        textline = ""
        ar = Nothing
        FileNum = FreeFile()
        FileOpen(FileNum, ToolStripTextBox1.Text, OpenMode.Input)
        Do Until EOF(FileNum)
            textline = textline & LineInput(FileNum)
            ar = textline.Split("/"c)
        Loop
        FileClose(FileNum)
        Label23.Text = (((ar.Length) - 1) / 2)
        ' Adds one available pair instead of recounting, so pairs already drawn in a running round
        ' stay used.
        kontroler = kontroler + 1
        TextBox1.Text = ""
        TextBox2.Text = ""
        RichTextBox1.Clear()

        If Not ar Is Nothing Then
            ' Stopping at Length-2 skips the empty tail; even entries get " - " and odd entries
            ' end the line, giving one "first - second" line per pair.
            For i = 0 To ar.Length - 2
                If i Mod 2 = 0 Then
                    RichTextBox1.Text &= ar(i) & " - "
                Else
                    RichTextBox1.Text &= ar(i) & vbCrLf
                End If
            Next
        End If
        TextBox2.Enabled = False
    End Sub

    ''' <summary>
    ''' Discards the in-memory list and rereads the file named in ToolStripTextBox1, recomputing the
    ''' count from scratch. If the file is missing, the list stays at zero pairs.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReDim ar(0)
        Label23.Text = 0
        kontroler = 0

        textline = ""
        If File.Exists(ToolStripTextBox1.Text) Then

            FileNum = FreeFile()
            FileOpen(FileNum, ToolStripTextBox1.Text, OpenMode.Input)
            Do Until EOF(FileNum)
                textline = textline & LineInput(FileNum)
                ar = textline.Split("/"c)
            Loop
            FileClose(FileNum)
        End If

        RichTextBox1.Clear()

        If Not ar Is Nothing Then
            For i = 0 To ar.Length - 2
                If i Mod 2 = 0 Then
                    RichTextBox1.Text &= ar(i) & " - "
                Else
                    RichTextBox1.Text &= ar(i) & vbCrLf
                End If
            Next
        End If

        Label23.Text = (((ar.Length) - 1) / 2)
        kontroler = ((ar.Length) - 1) / 2
    End Sub


    ''' <summary>
    ''' Starts training mode. The flags route Enter presses in TextBox4 to the training branch, and
    ''' disabling Button4/Button6 keeps a second mode from starting until Button7.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Losowanie()
        trening = True
        test = False
        Button4.Enabled = False
        Button6.Enabled = False
    End Sub

    ''' <summary>
    ''' Counts Timer1 ticks in Label6. Once the count equals TrackBar1.Value, the answer is hidden
    ''' and typing is allowed, so with value 3 the answer stays visible for three ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Label6.Text holds a number; VB's + with a numeric operand adds rather than concatenates.
        Label6.Text += 1
        If Label6.Text = TrackBar1.Value Then
            Timer1.Stop()
            Label6.Text = 0
            TextBox4.Enabled = True
            Label3.Visible = False
            TextBox4.Focus()
        End If
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Label3.Visible = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Opens the current list file with the shell's default handler for its type.
        If ToolStripTextBox1.Text <> "" Then Process.Start(ToolStripTextBox1.Text)
    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        ' Enter alternates on doSprawdzenia: the first press reveals and checks the answer, the next
        ' one draws a new word. Matching ignores letter case.
        If test = True And trening = False Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If doSprawdzenia = True Then
                    Label3.Visible = True
                    If Label3.Text.ToUpper = TextBox4.Text.ToUpper Then
                        Label3.ForeColor = Color.LightGreen
                        score += 1
                        proba = proba + 1
                        Label8.Text = score
                        Label21.Text = proba

                    Else
                        proba += 1
                        Label21.Text = proba
                        Label3.ForeColor = Color.Red
                    End If
                    doSprawdzenia = False
                Else
                    e.SuppressKeyPress = True
                    Losowanie2()
                    doSprawdzenia = True
                End If
            End If
        ElseIf test = False And trening = True Then
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                If doSprawdzenia = True Then
                    Label3.Visible = True
                    If Label3.Text.ToUpper = TextBox4.Text.ToUpper Then
                        proba = proba + 1
                        Label21.Text = proba
                        Label3.ForeColor = Color.LightGreen
                    Else
                        proba = proba + 1
                        Label21.Text = proba
                        Label3.ForeColor = Color.Red
                    End If
                    doSprawdzenia = False
                Else
                    ' In training the next pair comes from Losowanie, so the new answer is shown
                    ' again until Timer1 hides it.
                    Losowanie()
                    doSprawdzenia = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Training draw: shows the new answer in Label3 and locks TextBox4 until Timer1 has run
    ''' TrackBar1.Value ticks. It shares the odd-index draw and the kontroler check with Losowanie2.
    ''' </summary>
    Private Function Losowanie()
        Timer1.Start()
        Label3.ForeColor = Color.Black
        TextBox4.Enabled = False
        TextBox4.Text = ""
        RichTextBox1.Clear()
        Dim indeks As Integer = 0
        ' Only odd indices are accepted, so indeks-1 is the first word of a pair. With ar =
        ' {"a","b","c","d",""} the accepted values are 1 and 3, giving pairs (a,b) and (c,d).
        While indeks = 0 Or indeks Mod 2 = 0
            indeks = Losuj(0, ar.Length - 1)
        End While
        ' The check comes after the draw. Once kontroler is 0 the round ends with a message and
        ' the drill buttons are disabled until Button7 re-enables them.
        If kontroler = 0 Then
            MsgBox("wykorzystałeś wszystkie słówka, musisz zacząć od nowa")
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button8.Enabled = False
        Else
            los(0) = ar(indeks - 1)
            los(1) = ar(indeks)
            Label3.Text = los(0)
            Label4.Text = los(1)
            kontroler -= 1
        End If
    End Function

    ''' <summary>
    ''' Test draw: hides the answer at once and enables typing without the timed preview. It first
    ''' refreshes the drawn-word count and the points shown in Label16.
    ''' </summary>
    Private Function Losowanie2()
        TextBox4.Enabled = True
        TextBox4.Text = ""
        RichTextBox1.Clear()
        Label3.Visible = False
        Label10.Text = losowan
        ' Points are score times words answered, e.g. score 3 after 5 words gives 15. This is the
        ' value compared with the stored best on closing.
        Label16.Text = Label8.Text * Label10.Text
        Dim indeks As Integer = 0
        While indeks = 0 Or indeks Mod 2 = 0
            indeks = Losuj(0, ar.Length - 1)
        End While
        If kontroler = 0 Then
            MsgBox("wykorzystałeś wszystkie słówka, musisz zacząć od nowa")
            Button4.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button8.Enabled = False
        Else
            los(0) = ar(indeks - 1)
            los(1) = ar(indeks)
            Label3.Text = los(0)
            Label4.Text = los(1)
            losowan += 1
            kontroler -= 1

        End If
    End Function

    ''' <summary>
    ''' Saves the list path to settings and offers to store a new best score. If tymczasowy.txt
    ''' exists, it offers to save the current list before deleting that temporary file.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        My.Settings.savecoor = ToolStripTextBox1.Text
        Dim name As String

        ' Val returns 0 for empty or non-numeric text, so any positive points beat an empty best
        ' score.
        If Val(Label16.Text) > Val(Label17.Text) Then
            name = InputBox("Uzyskałeś najwyższy wynik, czy chcesz go zapisać?? Jeśli tak wpisz swoje imie w ramkę.", "User Input")
            ' czy jest wpisana jakaś sensowna nazwa

            If Not String.IsNullOrEmpty(name) Then
                Timer2.Stop()
                Dim FileNum3 = FreeFile()
                ' OpenMode.Output overwrites score.txt, so only one best score is kept. An empty
                ' name, which is also what InputBox returns on Cancel, skips the save.
                FileOpen(FileNum3, My.Application.Info.DirectoryPath & "\score.txt", OpenMode.Output)


                PrintLine(FileNum3, name)
                PrintLine(FileNum3, Label16.Text)
                PrintLine(FileNum3, Label19.Text)
                PrintLine(FileNum3, Date.Today)
                FileClose(FileNum3)
            End If

        End If
        Dim lopath As String
        lopath = My.Application.Info.DirectoryPath + "\biblioteka\tymczasowy.txt"

        If File.Exists(lopath) Then
            Dim result As DialogResult = MessageBox.Show("Nie zapisałeś tymczasowej listy słówek czy chcesz ją zapisać?", "caption", _
                                                    MessageBoxButtons.YesNo)
            If result = DialogResult.No Then

            ElseIf result = DialogResult.Yes Then
                Dim s As New SaveFileDialog
                With s : .FileName = "słówka" : .Filter = "Text File|*.txt" : End With
                Dim nazwa As String = ""
                Dim i As Integer
                ' Rebuilds the file layout from ar, one "first/second/" line per pair, so the
                ' saved file can be loaded again.
                For i = 0 To ar.Length - 2
                    If i Mod 2 = 0 Then
                        nazwa = nazwa & ar(i) & "/"
                    Else
                        nazwa = nazwa & ar(i) & "/" & vbCrLf
                    End If
                Next

                If s.ShowDialog = DialogResult.OK Then
                    ' The writer appends, so choosing an existing file adds the pairs to its end,
                    ' written in the system's default ANSI encoding.
                    Dim sw As New StreamWriter(s.FileName, True, System.Text.Encoding.Default)
                    sw.Write(nazwa)
                    sw.Close()
                End If
            End If
        End If
        ' Runs whatever the user answered, so the temporary list never survives closing.
        File.Delete(lopath)
    End Sub


    ''' <summary>
    ''' Starts test mode with the first draw and starts Timer2, whose ticks count up in Label19 and
    ''' end up in score.txt.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Losowanie2()
        Timer2.Start()
        trening = False
        test = True
        minuty = 0

        Button4.Enabled = False
        Button6.Enabled = False

    End Sub

    ''' <summary>
    ''' Ends any mode: stops both timers, restores the pair count from ar and clears the drawn-index
    ''' flags so every pair can be drawn again.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Timer2.Stop()
        Timer1.Stop()
        trening = False
        test = False
        proba = 0
        Label21.Text = proba

        If Not ar Is Nothing Then
            kontroler = ((ar.Length) - 1) / 2
        End If
        ' ReDim without Preserve gives a fresh array with every flag False.
        ReDim wylosowane(10000)
        Button4.Enabled = True
        Button5.Enabled = True
        Button6.Enabled = True
        Button8.Enabled = True
        Label4.Text = "xxxxxx"
        Label3.Text = "xxxxxx"
        Label3.Visible = True
        Label3.ForeColor = Color.Black
        TextBox4.Text = ""

    End Sub

    ''' <summary>
    ''' Timer2 advances Label19 by one per tick while a test runs; Button7 stops it.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        minuty += 1
        Label19.Text += 1
    End Sub

    ''' <summary>
    ''' Checks TextBox4 against the answer and adds a point. Unlike the Enter path, this comparison
    ''' is case-sensitive and does not count an attempt.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Label3.Visible = True

        If Label3.Text = TextBox4.Text Then
            Label3.ForeColor = Color.LightGreen
            score += 1
            Label8.Text = score
        Else
            Label3.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Draws a random unused index in min..max and marks it used in wylosowane(), so each index comes
    ''' out at most once until Button7 clears wylosowane(). Returns -1 once every index in the range is
    ''' marked. wylosowane() covers indices 0 to 10000, so ar may hold at most 10001 elements, that is
    ''' 5000 pairs.
    ''' </summary>
    Public Function Losuj(ByVal min As Long, ByVal max As Long) As Integer

        Randomize()
        Dim wynik As Short
        Dim i As Integer
        For i = min To max
            If Not wylosowane(i) Then Exit For
        Next
        If i > max Then Return -1

        Do
            Application.DoEvents()
            ' Rnd is in [0,1), so with min 0 and max 4 the product lies in [0,5) and Int gives 0
            ' to 4 inclusive.
            wynik = Int(Rnd() * (max - min + 1) + min)
        Loop Until wylosowane(wynik) = False

        wylosowane(wynik) = True
        Return wynik
    End Function


    ''' <summary>
    ''' Opens the application folder in the shell.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Process.Start(My.Application.Info.DirectoryPath)

    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar = vbCr Then
            ' Prevent the beep sound when pressing the Enter key.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads a list chosen in a dialog that opens in the biblioteka folder; the chosen file becomes
    ''' the current list. The counts and display below are recomputed even after Cancel, from the ar
    ''' already held.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click


        OpenFileDialog1.Filter = "txt files|;*.txt"
        OpenFileDialog1.Title = "wybierz plik txt"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = My.Application.Info.DirectoryPath & "\biblioteka"
        textline = ""
        Try
            With OpenFileDialog1

                If .ShowDialog = DialogResult.OK Then
                    FileName = .FileName
                    FileNum = FreeFile()
                    FileOpen(FileNum, FileName, OpenMode.Input)

                    Do Until EOF(FileNum)
                        textline = textline & LineInput(FileNum)
                        ar = textline.Split("/"c)
                    Loop
                    FileClose(FileNum)
                    ToolStripTextBox1.Text = FileName
                End If

            End With
        Catch
            ' Closes the file if reading failed partway, so its file number is not left open.
            FileClose(FileNum)
            MsgBox("Nie można wczytać pliku " & FileName)
        End Try

        Label23.Text = (((ar.Length) - 1) / 2)
        kontroler = ((ar.Length) - 1) / 2
        RichTextBox1.Clear()

        If Not ar Is Nothing Then
            For i = 0 To ar.Length - 2
                If i Mod 2 = 0 Then
                    RichTextBox1.Text &= ar(i) & " - "
                Else
                    RichTextBox1.Text &= ar(i) & vbCrLf
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Saves the in-memory list to a chosen file. When a temporary list exists, the saved file
    ''' becomes the current list and the temporary file is deleted, so closing no longer asks about
    ''' it.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim s As New SaveFileDialog
        Dim lopath As String
        lopath = My.Application.Info.DirectoryPath + "\biblioteka\tymczasowy.txt"

        With s : .FileName = "słówka" : .Filter = "Text File|*.txt" : End With
        Dim nazwa As String = ""
        Dim i As Integer
        For i = 0 To ar.Length - 2
            If i Mod 2 = 0 Then
                nazwa = nazwa & ar(i) & "/"
            Else
                nazwa = nazwa & ar(i) & "/" & vbCrLf
            End If
        Next

        Dim wybor As DialogResult = s.ShowDialog
        ' Without a temporary list the pairs are only written out, and the current path stays as
        ' it was.
        If wybor = DialogResult.OK And File.Exists(lopath) Then
            Dim sw As New StreamWriter(s.FileName, True, System.Text.Encoding.Default)
            sw.Write(nazwa)
            sw.Close()

            ToolStripTextBox1.Text = s.FileName
            File.Delete(lopath)

        ElseIf wybor = DialogResult.OK Then
            Dim sw As New StreamWriter(s.FileName, True, System.Text.Encoding.Default)
            sw.Write(nazwa)
            sw.Close()
        End If
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Empties the list and clears the current path, so the next Button1 starts a new
    ''' tymczasowy.txt. Setting Label23 to "0" disables the drill buttons.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        FileClose(FileNum)
        ReDim ar(0)
        Label23.Text = 0
        kontroler = 0

        textline = ""

        RichTextBox1.Clear()
        ToolStripTextBox1.Text = ""

        If Not ar Is Nothing Then
            For i = 0 To ar.Length - 2
                If i Mod 2 = 0 Then
                    RichTextBox1.Text &= ar(i) & " - "
                Else
                    RichTextBox1.Text &= ar(i) & vbCrLf
                End If
            Next
        Else

        End If


    End Sub

    ''' <summary>
    ''' Same load as Button10, but the dialog starts in its default folder and textline is not
    ''' cleared first.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        OpenFileDialog1.Filter = "txt files|;*.txt"
        OpenFileDialog1.Title = "wybierz plik txt"
        OpenFileDialog1.FileName = ""

        Try
            With OpenFileDialog1

                If .ShowDialog = DialogResult.OK Then
                    FileName = .FileName
                    FileNum = FreeFile()
                    FileOpen(FileNum, FileName, OpenMode.Input)

                    Do Until EOF(FileNum)
                        textline = textline & LineInput(FileNum)
                        ar = textline.Split("/"c)
                    Loop
                    FileClose(FileNum)
                    ToolStripTextBox1.Text = FileName
                End If

            End With
        Catch
            FileClose(FileNum)
            MsgBox("Nie można wczytać pliku " & FileName)
        End Try
        Label23.Text = (((ar.Length) - 1) / 2)
        kontroler = ((ar.Length) - 1) / 2
        RichTextBox1.Clear()

        If Not ar Is Nothing Then
            For i = 0 To ar.Length - 2
                If i Mod 2 = 0 Then
                    RichTextBox1.Text &= ar(i) & " - "
                Else
                    RichTextBox1.Text &= ar(i) & vbCrLf
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows the preview length as TrackBar1.Value times 0.4 seconds, e.g. 3 gives 1.2.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Label31.Text = (TrackBar1.Value * 0.4).ToString + " sec"
    End Sub

    Private Sub OAutorzeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OAutorzeToolStripMenuItem.Click
        Form2.Show()
    End Sub

    ''' <summary>
    ''' Checks for an update by requesting a fixed download address. Any response counts as a new
    ''' version available and any exception counts as none.
    ''' </summary>
    Private Sub SprawdzAktualizacjeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SprawdzAktualizacjeToolStripMenuItem.Click
        Dim link As New Uri("http://www.updates.example/programy/nauczyciel_slowek/NauczycielSlowek_1.0.1.rar")
        Dim LRequest As WebRequest = Net.WebRequest.Create(link)
        Try
            ' Only the request's success matters; the response is closed unread.
            Dim LResponse As WebResponse = LRequest.GetResponse()
            LResponse.Close()
            LRequest = Nothing
            Dim result As DialogResult = MessageBox.Show("Istnieje nowa aktualizacja. Wersja 1.0.1, czy chcesz ją pobrać ?", "Aktualizacja", _
                                        MessageBoxButtons.YesNo)
            If result = DialogResult.No Then

            ElseIf result = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://updates.example/programy/nauczyciel_slowek/NauczycielSlowek_1.0.1.rar")
            End If
        Catch ex As Exception
            LRequest = Nothing
            MsgBox("Nie ma nowej aktualizacji")
        End Try

    End Sub

    ''' <summary>
    ''' Enables the drill and reset buttons only when the list has pairs. Every handler that sets
    ''' Label23 goes through this.
    ''' </summary>
    Private Sub Label23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label23.TextChanged
        If Label23.Text = "0" Then
            Button5.Enabled = False
            Button4.Enabled = False
            Button8.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
        Else
            Button5.Enabled = True
            Button4.Enabled = True
            Button8.Enabled = True
            Button6.Enabled = True
            Button7.Enabled = True
        End If
    End Sub

    Private Sub PoradnikToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PoradnikToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://updates.example/index.php/programy/program-do-nauki-slowek/")
    End Sub
End Class
