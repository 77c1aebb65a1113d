''' <summary>
''' Checks the File menu: saved settings load back into the same fields and still place row 2, a
''' cancelled load changes nothing, and Exit closes the form. The tests answer the save and open
''' dialogs through Respond, which they set to press a named button.
''' </summary>
Public Class FileMenuTests
    Inherits Chart

    ''' <summary>
    ''' A new empty folder for the file dialogs: Mono's dialog can deadlock when it is answered
    ''' while it still makes thumbnails of the pictures in a folder.
    ''' </summary>
    Private ReadOnly Folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName

    <Fact>
    Public Sub SavedSettingsLoadBackIntoTheSameFields()
        Run(
            Sub()
                ' xUnit builds a new instance for each test, so Folder is a new directory and this
                ' name cannot clash with another test's file.
                Dim file = IO.Path.Combine(Folder, "settings")
                Fill(Form.row2x1, Form.row2y1, Form.row2x2, Form.row2y2, Form.row2x3, "2", "1", "0", "1", "6")
                Fill(Form.row10x1, Form.row10y1, Form.row10x2, Form.row10y2, Form.row10x3, "3", "4", "5", "6", "7")
                Form.SaveFileDialog1.FileName = file
                Respond = Click("Save")
                Form.mnu_save.PerformClick()
                ' Fifty lines, one for each TextBox in Panel1.
                Assert.Equal(50, IO.File.ReadAllLines(file).Length)
                For Each field In Form.Panel1.Controls.OfType(Of TextBox)()
                    field.Text = ""
                Next
                Form.OpenFileDialog1.FileName = file
                Respond = Click("Open")
                Form.mnu_open.PerformClick()
                Assert.Equal({"3", "4", "5", "6", "7"}, {Form.row10x1.Text, Form.row10y1.Text, Form.row10x2.Text, Form.row10y2.Text, Form.row10x3.Text})
                Form.AdvButton1.PerformClick()
                Assert.Equal(New Rectangle(32, 16, 120, 150), Form.PictureBoxPlus2.Bounds)
                ' The two entries are the save and open dialogs, so showing the row raised no
                ' message.
                Assert.Equal(2, Met.Count)
                IO.Directory.Delete(Folder, True)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelledLoadChangesNoField()
        Run(
            Sub()
                Form.row4y2.Text = "5"
                Form.OpenFileDialog1.InitialDirectory = Folder
                ' Respond keeps its default, which closes the dialog, so ShowDialog does not
                ' return OK and no line is read.
                Form.mnu_open.PerformClick()
                Assert.Single(Met)
                Assert.Equal("5", Form.row4y2.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheForm()
        Run(
            Sub()
                Form.MenuItem5.PerformClick()
                Assert.True(Form.IsDisposed)
            End Sub)
    End Sub
End Class
