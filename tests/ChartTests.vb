''' <summary>
''' Drives the chart form with its Next and Back buttons and the About item, then checks the
''' counter, the picture boxes, the acuity labels and the messages Met recorded. Each test fills
''' only the calibration fields of the rows it visits.
''' </summary>
Public Class ChartTests
    Inherits Chart

    <Fact>
    Public Sub StartOpensTheWindowWithItsArtAndNoMessage()
        Run(
            Sub()
                ' Opening the form must raise no dialog, so Met is still empty before any click.
                Assert.Empty(Met)
                Assert.NotNull(Form.PictureBoxPlus2.Image)
                Assert.NotNull(Form.Icon)
                Assert.Equal({"File", "View", "Tools", "Help"}, Form.Menu.MenuItems.Cast(Of MenuItem).Select(Function(item) item.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub NextFromRow1ShowsRow2WhereItsFieldsPutIt()
        Run(
            Sub()
                ' The form opens at row 1, so one Next click goes to row 2 and draws it where
                ' these five values place it.
                Fill(Form.row2x1, Form.row2y1, Form.row2x2, Form.row2y2, Form.row2x3, "2", "1", "0", "1", "6")
                Form.AdvButton1.PerformClick()
                Assert.Empty(Met)
                Assert.Equal(2, Val(Form.lbl_counter.Text))
                Assert.True(Form.PictureBoxPlus2.Visible)
                Assert.Equal(New Rectangle(32, 16, 120, 150), Form.PictureBoxPlus2.Bounds)
                Assert.Equal({"6/36", "20/120", "0.16", "0.77"}, {Form.lbl_snellen.Text, Form.lbl_feet.Text, Form.lbl_decimal.Text, Form.lbl_LOGMAR.Text})
            End Sub)
    End Sub

    <Fact>
    Public Sub RowOfSeveralLettersGetsItsFixedOffsets()
        Run(
            Sub()
                Fill(Form.row5x1, Form.row5y1, Form.row5x2, Form.row5y2, Form.row5x3, "1", "2", "0", "4", "")
                ' A counter of 4 makes Next show row 5, the only row filled here.
                Form.lbl_counter.Text = "4"
                Form.AdvButton1.PerformClick()
                Assert.Empty(Met)
                Assert.Equal({16, 71, 131, 191}, {Form.PictureBoxPlus2.Left, Form.PictureBoxPlus4.Left, Form.PictureBoxPlus6.Left, Form.PictureBoxPlus8.Left})
                Assert.Equal(New Size(48, 60), Form.PictureBoxPlus8.Size)
                Assert.Equal(32, Form.PictureBoxPlus8.Top)
            End Sub)
    End Sub

    <Fact>
    Public Sub NextWraps9To1AndBackWraps1To9()
        Run(
            Sub()
                Fill(Form.row1x1, Form.row1y1, Form.row1x2, Form.row1y2, Form.row1x3, "0", "0", "1", "0", "")
                Fill(Form.row9x1, Form.row9y1, Form.row9x2, Form.row9y2, Form.row9x3, "0", "0", "0", "8", "")
                ' From 9, Next resets the counter to 0 and adds 1, giving row 1; from 1, Back sets
                ' it to 10 and subtracts 1, giving row 9. Both rows are filled, so neither load
                ' raises a message.
                Form.lbl_counter.Text = "9"
                Form.AdvButton1.PerformClick()
                Assert.Equal(1, Val(Form.lbl_counter.Text))
                Assert.Equal("6/60", Form.lbl_snellen.Text)
                Form.AdvButton2.PerformClick()
                Assert.Equal(9, Val(Form.lbl_counter.Text))
                Assert.Equal("6/4", Form.lbl_snellen.Text)
                Assert.Empty(Met)
            End Sub)
    End Sub

    <Fact>
    Public Sub EmptyScaleFieldsEndInTheUnableToShowMessage()
        Run(
            Sub()
                ' No field is filled, so row 2 is drawn from empty values; Assert.Single also
                ' fails if more than one message appears.
                Form.AdvButton1.PerformClick()
                Assert.StartsWith("Unable to show image file", Assert.Single(Met))
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionMessage()
        Run(
            Sub()
                ' AnswerDialog records the message box text and then closes the box.
                Form.MenuItem9.PerformClick()
                Assert.Equal("Version 1.4. Contact www.eyechart-support.example for more information", Assert.Single(Met))
            End Sub)
    End Sub
End Class
