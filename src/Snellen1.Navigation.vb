' Steps a chart counter forward or backward through the values 1 to 9. On each step it hides the
' overlay picture boxes and redraws the shown image. The bitmap helpers load a file into a shared
' field and report load failures in a message box. Addbitmaptopanel uses them to paint onto a
' shared graphics surface, and the load handler starts the form with the overlay and reading-size
' labels hidden.
Imports System.Windows.Forms.MessageBox
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports HoodCanalSystems
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.Common

Partial Public Class Snellen1
    Inherits System.Windows.Forms.Form

    Private Const FILE_NAME As String = ""

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        MsgBox("Version 1.4. Contact www.eyechart-support.example for more information", MsgBoxStyle.Information)
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Puts image1 back to a fixed size of 173 by 192 at position 20, 12.
        Me.image1.Width = 173
        Me.image1.Height = 192
        Me.image1.Left = 20
        Me.image1.Top = 12
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ChooseView(Me.MenuItem10)
    End Sub

    Private Sub AdvButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvButton1.Click
        ' Wraps forward: a value of 9 or more is reset to 0 before the increment, so 9 steps to 1
        ' and the counter cycles 1 to 9.
        If (Val(Me.lbl_counter.Text) > 8) Then
            Me.lbl_counter.Text = "0"
        End If
        ' Update and Refresh after each hide force an immediate repaint, so old overlays are gone
        ' before the next image is drawn.
        Me.PictureBoxPlus2.Visible = False
        Me.PictureBoxPlus2.Update()
        Me.PictureBoxPlus2.Refresh()
        Me.PictureBoxPlus4.Visible = False
        Me.PictureBoxPlus4.Update()
        Me.PictureBoxPlus4.Refresh()
        Me.PictureBoxPlus5.Visible = False
        Me.PictureBoxPlus5.Update()
        Me.PictureBoxPlus5.Refresh()
        Me.PictureBoxPlus6.Visible = False
        Me.PictureBoxPlus6.Update()
        Me.PictureBoxPlus6.Refresh()
        Me.PictureBoxPlus7.Visible = False
        Me.PictureBoxPlus7.Update()
        Me.PictureBoxPlus7.Refresh()
        Me.PictureBoxPlus8.Visible = False
        Me.PictureBoxPlus8.Update()
        Me.PictureBoxPlus8.Refresh()

        ' Str puts a leading space before non-negative numbers, for example " 5", which Val still
        ' reads back correctly on the next click.
        Me.lbl_counter.Text = Str(Val(Me.lbl_counter.Text) + 1)
        ' Runs the show-image handler directly, passing 100 as the sender, once the counter holds
        ' its new value.
        cmd_showimage_Click(100, e)
    End Sub

    Private Sub AdvButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvButton2.Click
        ' Wraps backward: any value below 2 is set to 10 before the decrement, so 1 steps to 9.
        If (Val(Me.lbl_counter.Text) < 2) Then
            Me.lbl_counter.Text = "10"
        End If
        Me.PictureBoxPlus2.Visible = False
        Me.PictureBoxPlus2.Update()
        Me.PictureBoxPlus2.Refresh()
        Me.PictureBoxPlus4.Visible = False
        Me.PictureBoxPlus4.Update()
        Me.PictureBoxPlus4.Refresh()
        Me.PictureBoxPlus5.Visible = False
        Me.PictureBoxPlus5.Update()
        Me.PictureBoxPlus5.Refresh()
        Me.PictureBoxPlus6.Visible = False
        Me.PictureBoxPlus6.Update()
        Me.PictureBoxPlus6.Refresh()
        Me.PictureBoxPlus7.Visible = False
        Me.PictureBoxPlus7.Update()
        Me.PictureBoxPlus7.Refresh()
        Me.PictureBoxPlus8.Visible = False
        Me.PictureBoxPlus8.Update()
        Me.PictureBoxPlus8.Refresh()
        ' With the wrap above, 1 steps to 9 and 5 steps to 4, keeping the counter within 1 to 9.
        Me.lbl_counter.Text = Str(Val(Me.lbl_counter.Text) - 1)
        cmd_showimage_Click(100, e)
    End Sub

    Private Sub image1_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles image1.ParentChanged
    End Sub

    ''' <summary>
    ''' The result is kept in the shared field b as well as returned. On failure the message is
    ''' shown and the untyped function returns Nothing.
    ''' </summary>
    Private Function CreateBitmapFromFile(ByVal g As Graphics, ByVal FILE_NAME As String)
        Try
            b = New Bitmap(FILE_NAME)
            Return b
        Catch ex As Exception
            ' Show an error if the file wasn't found.
            MessageBox.Show("Cannot find " & FILE_NAME & ": " & _
                ex.GetType().FullName)
        End Try
    End Function

    Private Function CreateBitmapFromFile2(ByVal g As Graphics, ByVal FILE_NAMEload As String)
        Try
            ' Backslashes are swapped for the platform separator before loading; on Windows the
            ' path is unchanged.
            b2 = New Bitmap(FILE_NAMEload.Replace("\"c, Path.DirectorySeparatorChar))
            Return b2
        Catch ex As Exception
            ' Show an error if the file wasn't found.
            MessageBox.Show("Cannot find " & FILE_NAMEload & ": " & _
                ex.GetType().FullName)
        End Try
    End Function

    Private Function Addbitmaptopanel(ByVal g As Graphics, ByVal FILE_NAMEload3 As String)
        ' If the file fails to load, the helper has shown why and nothing is drawn.
        b3 = CreateBitmapFromFile2(g, FILE_NAMEload3)
        If b3 Is Nothing Then Exit Function
        ' The -20, -20 offset shifts the image up and left, so its first 20 pixels on each axis
        ' fall outside the drawing surface.
        graphics.DrawImage(b3, -20, -20)
        ' Marks the top-left 240 by 240 area of PictureBoxPlus2 for repaint so the new drawing
        ' appears.
        PictureBoxPlus2.Invalidate(New Rectangle(0, 0, 240, 240))
    End Function

    Private Sub Snellen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The overlay box and all six reading-size labels start hidden when the form loads.
        Me.PictureBoxPlus2.Visible = False
        Me.lbl_read6pt.Visible = False
        Me.lbl_read7pt.Visible = False
        Me.lbl_read8pt.Visible = False
        Me.lbl_read10pt.Visible = False
        Me.lbl_read14pt.Visible = False
        Me.lbl_read18pt.Visible = False
    End Sub
End Class
