''' <summary>
''' Exercises the View menu: Settings shows and hides the calibration panel, and the three plate
''' items choose which controls show. Each plate test first clicks another plate, so its assertions
''' also show that the earlier plate's controls were hidden again.
''' </summary>
Public Class ViewMenuTests
    Inherits Chart

    ''' <summary>
    ''' These three lists match the controls that ChooseView sets, so they must change whenever it
    ''' does.
    ''' </summary>
    Private ReadOnly Property LetterBoxes As Control()
        Get
            Return {Form.PictureBoxPlus2, Form.PictureBoxPlus4, Form.PictureBoxPlus5, Form.PictureBoxPlus6, Form.PictureBoxPlus7, Form.PictureBoxPlus8}
        End Get
    End Property

    Private ReadOnly Property ReadingPlate As Control()
        Get
            Return {Form.lbl_read18pt, Form.lbl_read14pt, Form.lbl_read10pt, Form.lbl_read8pt, Form.lbl_read7pt, Form.lbl_read6pt, Form.lbl_J10, Form.lbl_J9, Form.lbl_J8, Form.lbl_J6}
        End Get
    End Property

    Private ReadOnly Property ChildsPlate As Control()
        Get
            Return {Form.lbl_tiny1, Form.lbl_N5, Form.image_red, Form.image_green}
        End Get
    End Property

    <Fact>
    Public Sub SettingsShowsAndHidesTheFields()
        Run(
            Sub()
                Form.MenuItem2.PerformClick()
                Assert.True(Form.Panel1.Visible And Form.MenuItem2.Checked)
                Form.MenuItem2.PerformClick()
                ' The second click undoes the first, which leaves the panel hidden and the item
                ' unchecked.
                Assert.False(Form.Panel1.Visible Or Form.MenuItem2.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReadingPlateShowsItsLabelsAndHidesTheLetters()
        Run(
            Sub()
                Form.MenuItem3.PerformClick()
                ' The Snellen chart is chosen first so that PictureBoxPlus2 is showing before the
                ' plate hides it.
                Form.MenuItem6.PerformClick()
                Assert.All(ReadingPlate, Sub(label) Assert.True(label.Visible))
                Assert.All(LetterBoxes, Sub(box) Assert.False(box.Visible))
                Assert.Equal({False, True, False}, {Form.MenuItem3.Checked, Form.MenuItem6.Checked, Form.MenuItem10.Checked})
            End Sub)
    End Sub

    <Fact>
    Public Sub ChildsPlateShowsItsFourAndHidesTheReadingPlate()
        Run(
            Sub()
                Form.MenuItem6.PerformClick()
                Form.MenuItem10.PerformClick()
                Assert.All(ChildsPlate, Sub(control) Assert.True(control.Visible))
                Assert.All(ReadingPlate.Concat(LetterBoxes), Sub(control) Assert.False(control.Visible))
                Assert.Equal({False, False, True}, {Form.MenuItem3.Checked, Form.MenuItem6.Checked, Form.MenuItem10.Checked})
            End Sub)
    End Sub

    <Fact>
    Public Sub SnellenChartHidesThePlatesAndShowsTheTitle()
        Run(
            Sub()
                Form.MenuItem10.PerformClick()
                Form.MenuItem6.PerformClick()
                ' MenuItem3 resets the counter to 0 and redraws, so the title bitmap shows in
                ' PictureBoxPlus2 even though ChooseView hid that box just before.
                Form.MenuItem3.PerformClick()
                Assert.All(ReadingPlate.Concat(ChildsPlate), Sub(control) Assert.False(control.Visible))
                Assert.True(Form.PictureBoxPlus2.Visible)
                Assert.Equal(New Rectangle(24, 8, 192, 240), Form.PictureBoxPlus2.Bounds)
                Assert.EndsWith("\TITLE.bmp", CStr(Form.FILE_NAMEload3))
                Assert.Equal("0", Form.lbl_counter.Text)
                Assert.Equal({True, False, False}, {Form.MenuItem3.Checked, Form.MenuItem6.Checked, Form.MenuItem10.Checked})
                Assert.Empty(Met)
            End Sub)
    End Sub

    <Fact>
    Public Sub MissingTitleBitmapShowsBothMessagesAndTheFormStaysOpen()
        ' The title file is moved aside for this test alone. The Finally block sits outside Run
        ' and puts it back, so later tests still find it if this one fails.
        Const title As String = "/Program Files/PocketSnellen/TITLE.bmp"
        IO.File.Move(title, title & ".aside")
        Try
            Run(
                Sub()
                    Form.MenuItem3.PerformClick()
                    ' CreateBitmapFromFile2 sends the first message. It quotes its argument as
                    ' given, with backslashes, but loads the path with the platform's separator,
                    ' and a missing file makes the Bitmap constructor throw ArgumentException.
                    Assert.Equal({"Cannot find \Program Files\PocketSnellen\TITLE.bmp: System.ArgumentException", "Cannot load file."}, Met)
                    ' The load error is caught and only reported, so the form stays open.
                    Assert.True(Form.Visible)
                End Sub)
        Finally
            IO.File.Move(title & ".aside", title)
        End Try
    End Sub
End Class
