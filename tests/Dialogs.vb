Imports System.Collections
Imports System.Reflection

''' <summary>
''' Answers the modal boxes that the program opens (MsgBox, MessageBox, InputBox, file dialogs),
''' in the order given to Answer: a WinForms timer finds the open box, types the text into its
''' input field when one is given, and presses the named button. Seen keeps each box's caption
''' and message.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Private ReadOnly answers As New Queue(Of String())
    Private ReadOnly handled As New List(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 100}
    Public ReadOnly Seen As New List(Of String)

    Public Sub New()
        timer.Start()
    End Sub

    Public Sub Answer(ByVal button As String, Optional ByVal text As String = Nothing)
        answers.Enqueue(New String() {button, text})
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each box As Form In New ArrayList(Application.OpenForms)
            If Not box.Modal OrElse handled.Contains(box) OrElse answers.Count = 0 Then Continue For
            handled.Add(box)
            Dim message = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Seen.Add(box.Text & ": " & If(message Is Nothing, "", message.GetValue(box)))
            Dim answer = answers.Dequeue()
            For Each c As Control In box.Controls
                If answer(1) IsNot Nothing AndAlso (TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)) Then c.Text = answer(1)
            Next
            For Each c As Control In box.Controls
                If TypeOf c Is Button AndAlso c.Text = answer(0) Then CType(c, Button).PerformClick()
            Next
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
