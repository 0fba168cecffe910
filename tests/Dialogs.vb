Imports System.Reflection

Friend Module Dialogs
    ''' <summary>
    ''' Runs the action and answers the modal boxes it opens (MsgBox, MessageBox, InputBox, file
    ''' dialogs) in order: answers holds a button caption and a text (or Nothing) for each box. A
    ''' WinForms timer finds the open box, types the text into its input field and presses the
    ''' button. Returns each box's caption and message.
    ''' </summary>
    Public Function Answering(ByVal action As Action, ByVal ParamArray answers As String()) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New List(Of Form)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In New ArrayList(Application.OpenForms)
                        If Not (box.Modal And box.Visible) OrElse handled.Contains(box) OrElse handled.Count * 2 >= answers.Length Then Continue For
                        Dim button = answers(handled.Count * 2), text = answers(handled.Count * 2 + 1)
                        handled.Add(box)
                        Dim message = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        seen.Add(box.Text & ": " & If(message Is Nothing, "", message.GetValue(box)))
                        For Each c As Control In box.Controls
                            If text IsNot Nothing AndAlso (TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)) Then c.Text = text
                        Next
                        For Each c As Control In box.Controls
                            If TypeOf c Is Button AndAlso c.Text = button Then CType(c, Button).PerformClick()
                        Next
                    Next
                End Sub
            timer.Start()
            action()
            Application.DoEvents()
        End Using
        Return seen
    End Function
End Module
