Partial Public Class Snellen1
    Inherits System.Windows.Forms.Form

    Private Sub mnu_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_save.Click
        ' The fifty calibration fields are written one value a line, in the order Panel1 holds them.
        If Me.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim writer As New System.IO.StreamWriter(Me.SaveFileDialog1.FileName)
            For Each field As Control In Me.Panel1.Controls
                If TypeOf field Is TextBox Then writer.WriteLine(field.Text)
            Next
            writer.Close()
        End If
    End Sub

    Private Sub mnu_open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_open.Click
        ' The lines are read back in the same order. Past the end of a shorter file ReadLine gives
        ' Nothing, which leaves the later fields empty.
        If Me.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim reader As New System.IO.StreamReader(Me.OpenFileDialog1.FileName)
            For Each field As Control In Me.Panel1.Controls
                If TypeOf field Is TextBox Then field.Text = reader.ReadLine()
            Next
            reader.Close()
        End If
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' Closing the form ends Application.Run, and so the program.
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Settings shows the calibration fields, and hides them when chosen again.
        Me.MenuItem2.Checked = Not Me.MenuItem2.Checked
        Me.Panel1.Visible = Me.MenuItem2.Checked
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ChooseView(Me.MenuItem3)
        ' The chart starts again at its title page, and >> then goes to row 1.
        Me.lbl_counter.Text = "0"
        cmd_showimage_Click(100, e)
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ChooseView(Me.MenuItem6)
    End Sub

    ''' <summary>
    ''' Snellen chart, Reading plate and Child's reading plate are one choice: the chosen item is
    ''' checked, the letter boxes are hidden, and only the chosen plate's labels show.
    ''' </summary>
    Private Sub ChooseView(ByVal view As System.Windows.Forms.MenuItem)
        Me.MenuItem3.Checked = view Is Me.MenuItem3
        Me.MenuItem6.Checked = view Is Me.MenuItem6
        Me.MenuItem10.Checked = view Is Me.MenuItem10
        For Each box As Control In New Control() {Me.PictureBoxPlus2, Me.PictureBoxPlus4, Me.PictureBoxPlus5, Me.PictureBoxPlus6, Me.PictureBoxPlus7, Me.PictureBoxPlus8}
            box.Visible = False
        Next
        For Each plate As Control In New Control() {Me.lbl_read18pt, Me.lbl_read14pt, Me.lbl_read10pt, Me.lbl_read8pt, Me.lbl_read7pt, Me.lbl_read6pt, Me.lbl_J10, Me.lbl_J9, Me.lbl_J8, Me.lbl_J6}
            plate.Visible = Me.MenuItem6.Checked
        Next
        For Each plate As Control In New Control() {Me.lbl_tiny1, Me.lbl_N5, Me.image_red, Me.image_green}
            plate.Visible = Me.MenuItem10.Checked
        Next
    End Sub

    Private Sub mnu_chartset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_TE.Click, mnu_LC.Click, mnu_USAfont.Click, mnu_UKfont.Click
        ' "Switch to": one chart set at a time, the one clicked.
        Me.mnu_TE.Checked = sender Is Me.mnu_TE
        Me.mnu_LC.Checked = sender Is Me.mnu_LC
        Me.mnu_USAfont.Checked = sender Is Me.mnu_USAfont
        Me.mnu_UKfont.Checked = sender Is Me.mnu_UKfont
        ' The current row is shown again at once in the new set.
        If Me.MenuItem3.Checked = True Then
            cmd_showimage_Click(100, e)
        End If
    End Sub

End Class
