<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the chart form as Main builds it and answers every dialog or message box that opens
''' beside it from a Timer, so that no test waits on one.
''' </summary>
Public MustInherit Class Chart

    Protected ReadOnly Met As New List(Of String)
    ''' <summary>How the next dialog is answered: closed, that is cancelled, unless a test says otherwise.</summary>
    Protected Respond As Action(Of Form) = Sub(dialog) dialog.Close()
    Protected Form As Snellen1

    ''' <summary>
    ''' Runs a test with the form open, on the thread that starts the Timer, so that the form, its
    ''' dialogs and the Timer that answers them share one message loop.
    ''' </summary>
    Protected Sub Run(ByVal test As Action)
        Using guard As New Timer With {.Interval = 50}
            AddHandler guard.Tick, AddressOf AnswerDialog
            guard.Start()
            Form = New Snellen1
            Try
                Form.Show()
                Application.DoEvents()
                test()
            Finally
                Form.Dispose()
            End Try
        End Using
    End Sub

    Private Sub AnswerDialog(ByVal sender As Object, ByVal e As EventArgs)
        Dim dialog As Form = Nothing
        For Each open As Form In Application.OpenForms
            If Not TypeOf open Is Snellen1 AndAlso open.Visible Then dialog = open
        Next
        If dialog Is Nothing Then Return
        Dim text = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Met.Add(If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog))))
        Respond(dialog)
    End Sub

    ''' <summary>Answers a file dialog with its button of that text, taking the file name it was given.</summary>
    Protected Shared Function Click(ByVal button As String) As Action(Of Form)
        Return Sub(dialog)
                   For Each control As Control In dialog.Controls
                       If TypeOf control Is Button AndAlso control.Text = button Then CType(control, Button).PerformClick()
                   Next
               End Sub
    End Function

    ''' <summary>Fills a row's x, y and scale (tens, units, decimals) fields.</summary>
    Protected Shared Sub Fill(ByVal x1 As TextBox, ByVal y1 As TextBox, ByVal x2 As TextBox, ByVal y2 As TextBox, ByVal x3 As TextBox, ByVal ParamArray values() As String)
        x1.Text = values(0) : y1.Text = values(1) : x2.Text = values(2) : y2.Text = values(3) : x3.Text = values(4)
    End Sub
End Class
