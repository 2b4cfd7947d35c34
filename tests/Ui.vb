''' <summary>
''' Drives a shown Form1 as a user would: finds its controls, presses its buttons, and answers the
''' program's own dialogs from a timer that ticks inside their modal loops.
''' </summary>
Public Module Ui
    Public Function Find(form As Form, name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    Public Function TempFile(extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>
    ''' Clicks the named button. A file dialog gets answerPath typed into its file name box and its
    ''' Save or Open pressed; a message box is read and closed. Returns the messages shown.
    ''' </summary>
    Public Function Press(form As Form, button As String, Optional answerPath As String = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If TypeOf dialog Is Roofing.Form1 OrElse Not dialog.Visible Then Continue For
                    Dim text = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If text IsNot Nothing Then
                        messages.Add(text.GetValue(dialog))
                        dialog.Controls.OfType(Of Button)().First().PerformClick()
                    Else
                        dialog.ActiveControl.Text = answerPath
                        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        CType(Find(form, button), Button).PerformClick()
        timer.Dispose()
        Return messages
    End Function
End Module
