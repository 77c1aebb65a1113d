Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.ComponentModel
Partial Public Class Snellen1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Shows the chart row chosen by lbl_counter. For each letter, it picks a bitmap by chart
    ''' style, loads it, positions it from the row's x1/y1 fields and sizes it from the row's w
    ''' value. It also sets the four acuity labels for that row.
    ''' </summary>
    Private Sub cmd_showimage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_showimage.Click
        ' Any runtime error jumps to error_handler, so the rest of the row is skipped. Boxes
        ' already updated keep their new image and size, and later boxes keep whatever they showed
        ' before. A calibration value of zero is one such case: 192 / 0 gives Infinity, which
        ' overflows when stored in an Integer or a Width.
        On Error GoTo error_handler

        ' PicLeft and PicTop are Integers, so the Double product n2 * Val(field) is rounded when
        ' it is stored. For example, row3x1 = "3.1" gives 16 * 3.1 = 49.6, which is stored as 50.
        ' A product outside the Integer range raises an overflow, and control goes to
        ' error_handler.
        Dim PicLeft, PicTop As Integer
        ' Each w value is built from three text boxes per row: x2 is the tens digit, y2 the units
        ' digit and x3 the digits after the point. For example "1", "2", "5" give 10 + 2 +
        ' Val(".5") = 12.5. Val reads up to the first non-numeric character, so empty or
        ' non-numeric fields count as 0. Three empty fields give w = 0.
        Dim n2, w1, w2, w3, w4, w5, w6, w7, w8, w9 As Double

        ' n2 is the pixel step for the x1/y1 position fields of every row. Letter sizes come from
        ' the w values instead, so changing n2 moves rows without resizing them.
        n2 = 16

        'row 9 chart acuity measurements
        w9 = Val(row9x2.Text) * 10 + Val(row9y2.Text) + Val("." + row9x3.Text)
        'row 8 chart acuity measurements
        w8 = Val(row8x2.Text) * 10 + Val(row8y2.Text) + Val("." + row8x3.Text)
        'row 7 chart acuity measurements
        w7 = Val(row7x2.Text) * 10 + Val(row7y2.Text) + Val("." + row7x3.Text)
        'row 6 chart acuity measurements
        w6 = Val(row6x2.Text) * 10 + Val(row6y2.Text) + Val("." + row6x3.Text)
        'row 5 chart acuity measurements
        w5 = Val(row5x2.Text) * 10 + Val(row5y2.Text) + Val("." + row5x3.Text)
        'row 4 chart acuity measurements
        w4 = Val(row4x2.Text) * 10 + Val(row4y2.Text) + Val("." + row4x3.Text)
        'row 3 chart acuity measurements
        w3 = Val(row3x2.Text) * 10 + Val(row3y2.Text) + Val("." + row3x3.Text)
        'row 2 chart acuity measurements
        w2 = Val(row2x2.Text) * 10 + Val(row2y2.Text) + Val("." + row2x3.Text)
        'row 1 chart acuity measurements
        w1 = Val(row1x2.Text) * 10 + Val(row1y2.Text) + Val("." + row1x3.Text)

        ' Each counter value has its own If, not ElseIf. Val returns one number, so at most one
        ' block runs. An empty label reads as 0 and shows the title image. Fractions such as 1.5,
        ' or values above 9, match no block, so nothing on screen changes. This method never hides
        ' boxes that a row doesn't use, so letters from an earlier, wider row stay visible.
        If Val(lbl_counter.Text) < 1 Then
            ' Only the Snellen label is cleared here. The LogMAR, feet and decimal labels keep
            ' their last values while the title is shown.
            lbl_snellen.Text = ""

            ' The title path is set only when MenuItem3 or mnu_LC is checked. FILE_NAMEload3 is
            ' not local, so it keeps its value between clicks. With any other menu state, the load
            ' below uses whatever path it still holds from an earlier click.
            If MenuItem3.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\TITLE.bmp"
            ' Both checks write the same path, so checking both items gives the same result as
            ' checking either one.
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\TITLE.bmp"

            ' b2 is not declared in this method, so the bitmap reference outlives the call, and
            ' every load in the handler writes into it. Each call passes Nothing as its first
            ' argument. Only a Nothing result is treated as a failed load.
            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            ' A missing bitmap only shows a message. Execution continues, and the box is given
            ' Nothing as its image.
            If b2 Is Nothing Then
                ' MessageBox.Show blocks until the user closes it. The text does not include
                ' FILE_NAMEload3, so the message alone does not tell which file of the row failed.
                MessageBox.Show("Cannot load file.")
            End If
            ' Invalidate marks the whole box for repainting, and Update then processes that paint
            ' at once. The box is therefore redrawn with the image it still holds before the new
            ' one is assigned.
            PictureBoxPlus2.Invalidate()
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Image = b2
            ' The title image is placed at fixed coordinates and size, independent of any
            ' calibration field.
            PictureBoxPlus2.Left = 24
            ' These fixed numbers equal the 192 x 240 base used for the letters, so the title is
            ' drawn at the size a letter would have with w = 1.
            PictureBoxPlus2.Top = 8
            PictureBoxPlus2.Width = 192
            PictureBoxPlus2.Height = 240
            ' Visible is set to True because nothing in this handler hides a box. A box hidden by
            ' other code reappears here as soon as a row uses it.
            PictureBoxPlus2.Visible = True
            ' Update and Refresh force an immediate repaint, so each letter is drawn before the
            ' next file is loaded. Otherwise painting would wait until this handler returns.
            PictureBoxPlus2.Update()
            ' Update paints only the area already marked invalid by the new image or bounds.
            ' Refresh then invalidates the whole box and paints it again, so the new letter is on
            ' screen even if the earlier changes left nothing invalid.
            PictureBoxPlus2.Refresh()
        End If
        '**********************************************************
        If Val(lbl_counter.Text) = 1 Then
            ' The four acuity labels are fixed strings for each row. They do not depend on the
            ' calibration fields, so recalibrating changes letter size but not the stated acuity.
            ' For example, 6/60 is decimal 6 / 60 = 0.10, LogMAR log10(60 / 6) = 1.00, and 20/200
            ' in feet.
            lbl_snellen.Text = "6/60" : lbl_LOGMAR.Text = "1.00" : lbl_feet.Text = "20/200" : lbl_decimal.Text = "0.10"
            ' The style checks run in order and each one overwrites the path, so if more than one
            ' style is checked, the last match wins and mnu_TE takes precedence. If no style is
            ' checked, FILE_NAMEload3 keeps the path from the previous load.
            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E1.bmp"
            ' The path is chosen again on every click from the checked style. Switching the style
            ' menu between clicks takes effect on the next click without any other state.
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\A.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_down.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_up.bmp"

            ' The labels are set before this load. If the load raises an error, the acuity labels
            ' already show the new row while the box still shows the previous letter.
            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus2.Invalidate()
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Image = b2
            ' The row origin is the row's x1/y1 calibration value times n2. For example, row1x1 =
            ' "3" puts the letter at Left 48, and "2.5" puts it at 40.
            PicLeft = n2 * Val(row1x1.Text) : PicTop = n2 * Val(row1y1.Text)
            PictureBoxPlus2.Left = PicLeft : PictureBoxPlus2.Top = PicTop
            ' A letter's size is the 192 x 240 base divided by the row's w value, which keeps the
            ' 4:5 ratio of the bitmaps. Assigning to an Integer rounds to nearest, with halves
            ' going to the even neighbour. For example, w = 2.5 gives a width of 76.8, stored as
            ' 77, and a height of 96. A larger w gives a smaller letter.
            PictureBoxPlus2.Width = 192 / w1
            ' Width and height are divided and rounded separately. For example, w = 12.5 gives
            ' 15.36, stored as 15, and 19.2, stored as 19. At small sizes the ratio drifts
            ' slightly from 4:5.
            PictureBoxPlus2.Height = 240 / w1
            PictureBoxPlus2.Visible = True
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Refresh()
        End If
        '**********************************************************
        If Val(lbl_counter.Text) = 2 Then
            ' 20/120 has the same 1-to-6 ratio as 6/36, since 120 / 20 = 36 / 6 = 6. The decimal
            ' label is a fixed string, so it stays the same if the letter's size is recalibrated.
            lbl_snellen.Text = "6/36" : lbl_LOGMAR.Text = "0.77" : lbl_feet.Text = "20/120" : lbl_decimal.Text = "0.16"

            ' O.bmp is set first because there is no separate O file per letter font. Both the USA
            ' and UK fonts use it, and only the LC and TE charts replace it.
            FILE_NAMEload3 = "\Program Files\PocketSnellen\O.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_up.bmp"
            ' If both mnu_LC and mnu_TE are checked, this check runs last, so TE's file is the one
            ' loaded.
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_right.bmp"

            ' Row 2 loads only one file, and its path always starts from O.bmp. With no style
            ' checked it loads O.bmp, never a path left over from an earlier row.
            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus2.Invalidate()
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Image = b2
            ' Row 2 shows a single letter, so only PictureBoxPlus2 is set.
            PicLeft = n2 * Val(row2x1.Text) : PicTop = n2 * Val(row2y1.Text)
            PictureBoxPlus2.Left = PicLeft : PictureBoxPlus2.Top = PicTop
            ' Row 2 sizes come from w2 alone. For example, w2 = 4 gives a 48 x 60 letter.
            PictureBoxPlus2.Width = 192 / w2
            PictureBoxPlus2.Height = 240 / w2
            PictureBoxPlus2.Visible = True
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Refresh()
        End If
        '**********************************************************
        If Val(lbl_counter.Text) = 3 Then
            ' For 6/24 the decimal is 6 / 24 = 0.25. LogMAR is log10(24 / 6) = log10(4), about
            ' 0.602, written as "0.60".
            lbl_snellen.Text = "6/24" : lbl_LOGMAR.Text = "0.60" : lbl_feet.Text = "20/80" : lbl_decimal.Text = "0.25"
            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\H1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\H.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_right.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_right.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus2.Invalidate()
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Image = b2
            ' The position fields are read again in every letter block rather than once per row.
            ' Every letter of a row gets the same origin as long as the text boxes don't change
            ' during the click.
            PicLeft = n2 * Val(row3x1.Text) : PicTop = n2 * Val(row3y1.Text)
            PictureBoxPlus2.Left = PicLeft : PictureBoxPlus2.Top = PicTop
            ' With w3 = 4 this gives a width of 48 and a height of 60.
            PictureBoxPlus2.Width = 192 / w3
            PictureBoxPlus2.Height = 240 / w3
            PictureBoxPlus2.Visible = True
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Refresh()

            ' The second letter's path goes through the same four checks. If no style is checked,
            ' the path stays the one the first letter used, so both boxes of the row load the same
            ' file.
            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_left.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_left.bmp"

            ' The same path variable and b2 are reused for each letter of the row. The box
            ' assigned earlier still holds its own reference to the previous bitmap through its
            ' Image property.
            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus4.Invalidate()
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Image = b2
            ' Recomputing from row3x1 gives the same origin as the first letter. The 100-pixel
            ' offset is therefore measured from the row origin, not from the first letter's right
            ' edge.
            PicLeft = n2 * Val(row3x1.Text) : PicTop = n2 * Val(row3y1.Text)
            ' Letters after the first are placed at fixed pixel offsets from the row origin. These
            ' offsets are not scaled by n2 or by w, so recalibrating a row's size changes letter
            ' width but not spacing. Row 3 puts its second letter 100 pixels to the right.
            PictureBoxPlus4.Left = PicLeft + 100 : PictureBoxPlus4.Top = PicTop
            ' With w3 = 4 both letters are 48 wide. The first spans PicLeft to PicLeft + 48 and
            ' the second starts at PicLeft + 100, leaving a 52-pixel gap. If w3 falls below 1.92,
            ' 192 / w3 exceeds 100 and the two boxes overlap.
            PictureBoxPlus4.Width = 192 / w3
            PictureBoxPlus4.Height = 240 / w3
            PictureBoxPlus4.Visible = True
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Refresh()
        End If
        '**********************************************************
        If Val(lbl_counter.Text) = 4 Then
            ' For 6/18 the decimal is 6 / 18, about 0.333, written "0.33". LogMAR is log10(3),
            ' about 0.477, written "0.48". 20/60 keeps the same 1-to-3 ratio.
            lbl_snellen.Text = "6/18" : lbl_LOGMAR.Text = "0.48" : lbl_feet.Text = "20/60" : lbl_decimal.Text = "0.33"
            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\T1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\T.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_right.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_right.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus2.Invalidate()
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Image = b2
            ' Row 4 uses the same n2 step as the other rows. For example, row4x1 = "1" and row4y1
            ' = "10" put the first letter at (16, 160).
            PicLeft = n2 * Val(row4x1.Text) : PicTop = n2 * Val(row4y1.Text)
            PictureBoxPlus2.Left = PicLeft : PictureBoxPlus2.Top = PicTop
            ' With w4 = 5 each row-4 letter is 38.4 wide, stored as 38, and 48 high.
            PictureBoxPlus2.Width = 192 / w4
            PictureBoxPlus2.Height = 240 / w4
            PictureBoxPlus2.Visible = True
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Refresh()

            ' The second letter is chosen independently of the first. It takes the N file for the
            ' USA and UK fonts and a down-facing file for LC and TE.
            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\N1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\N.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_down.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_down.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus4.Invalidate()
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Image = b2
            PicLeft = n2 * Val(row4x1.Text) : PicTop = n2 * Val(row4y1.Text)
            ' Row 4 places its second letter 80 pixels from the origin, 20 fewer than row 3. The
            ' two boxes touch once 192 / w4 reaches 80, that is, when w4 falls to 2.4.
            PictureBoxPlus4.Left = PicLeft + 80 : PictureBoxPlus4.Top = PicTop
            PictureBoxPlus4.Width = 192 / w4
            PictureBoxPlus4.Height = 240 / w4
            PictureBoxPlus4.Visible = True
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Refresh()
        End If
        '**********************************************************
        If Val(lbl_counter.Text) = 5 Then
            ' For 6/12 the decimal is 0.50. LogMAR is log10(2), about 0.301, written "0.30". 20/40
            ' keeps the same 1-to-2 ratio.
            lbl_snellen.Text = "6/12" : lbl_LOGMAR.Text = "0.30" : lbl_feet.Text = "20/40" : lbl_decimal.Text = "0.50"

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\H1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\H.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_left.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_left.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus2.Invalidate()
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Image = b2
            ' All four letters of row 5 take their origin from row5x1 and row5y1. Moving a row
            ' needs only those two fields.
            PicLeft = n2 * Val(row5x1.Text) : PicTop = n2 * Val(row5y1.Text)
            PictureBoxPlus2.Left = PicLeft : PictureBoxPlus2.Top = PicTop
            ' With w5 = 8 each row-5 letter is 24 x 30.
            PictureBoxPlus2.Width = 192 / w5
            PictureBoxPlus2.Height = 240 / w5
            PictureBoxPlus2.Visible = True
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_up.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_up.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus4.Invalidate()
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Image = b2
            PicLeft = n2 * Val(row5x1.Text) : PicTop = n2 * Val(row5y1.Text)
            ' Row 5 uses PictureBoxPlus2, 4, 6 and 8, at offsets 0, 55, 115 and 175.
            PictureBoxPlus4.Left = PicLeft + 55 : PictureBoxPlus4.Top = PicTop
            ' The offsets step by 55, then 60, then 60. With w5 = 8 and 24-pixel letters, the gaps
            ' are 31, 36 and 36 pixels.
            PictureBoxPlus4.Width = 192 / w5
            PictureBoxPlus4.Height = 240 / w5
            PictureBoxPlus4.Visible = True
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Refresh()

            ' For the USA and UK fonts, the third letter uses the same files as row 1, E1.bmp and
            ' A.bmp. The UK file is picked per slot, not derived from the USA one.
            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\A.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_left.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_left.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus6.Invalidate()
            PictureBoxPlus6.Update()
            PictureBoxPlus6.Image = b2
            PicLeft = n2 * Val(row5x1.Text) : PicTop = n2 * Val(row5y1.Text)
            PictureBoxPlus6.Left = PicLeft + 115 : PictureBoxPlus6.Top = PicTop
            PictureBoxPlus6.Width = 192 / w5
            PictureBoxPlus6.Height = 240 / w5
            PictureBoxPlus6.Visible = True
            PictureBoxPlus6.Update()
            PictureBoxPlus6.Refresh()

            ' As in row 2, the path starts from O.bmp and only LC or TE replace it. Unlike the
            ' other letters, this slot gets a defined path even when no style is checked.
            FILE_NAMEload3 = "\Program Files\PocketSnellen\O.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_down.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_down.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus8.Invalidate()
            PictureBoxPlus8.Update()
            PictureBoxPlus8.Image = b2
            PicLeft = n2 * Val(row5x1.Text) : PicTop = n2 * Val(row5y1.Text)
            ' PictureBoxPlus8's right edge is at PicLeft + 175 + 192 / w5. For w5 = 8 that is 175
            ' + 24 = 199 pixels right of the origin.
            PictureBoxPlus8.Left = PicLeft + 175 : PictureBoxPlus8.Top = PicTop
            PictureBoxPlus8.Width = 192 / w5
            PictureBoxPlus8.Height = 240 / w5
            PictureBoxPlus8.Visible = True
            PictureBoxPlus8.Update()
            PictureBoxPlus8.Refresh()
        End If
        '**********************************************************
        If Val(lbl_counter.Text) = 6 Then
            ' For 6/9 the decimal is about 0.667, written "0.67". LogMAR is log10(1.5), about
            ' 0.176, written "0.18". 20/30 keeps the same 2-to-3 ratio.
            lbl_snellen.Text = "6/9" : lbl_LOGMAR.Text = "0.18" : lbl_feet.Text = "20/30" : lbl_decimal.Text = "0.67"
            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\N1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\N.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_down.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_down.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus2.Invalidate()
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Image = b2
            ' Row 6's five letters all use the origin from row6x1 and row6y1.
            PicLeft = n2 * Val(row6x1.Text) : PicTop = n2 * Val(row6y1.Text)
            PictureBoxPlus2.Left = PicLeft : PictureBoxPlus2.Top = PicTop
            ' With w6 = 10 each letter is 19.2 wide, stored as 19, and 24 high.
            PictureBoxPlus2.Width = 192 / w6
            PictureBoxPlus2.Height = 240 / w6
            PictureBoxPlus2.Visible = True
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\T1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\T.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_left.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_left.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus4.Invalidate()
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Image = b2
            PicLeft = n2 * Val(row6x1.Text) : PicTop = n2 * Val(row6y1.Text)
            ' Row 6 uses PictureBoxPlus2, 4, 5, 6 and 7, at offsets 0, 50, 105, 160 and 240.
            PictureBoxPlus4.Left = PicLeft + 50 : PictureBoxPlus4.Top = PicTop
            PictureBoxPlus4.Width = 192 / w6
            PictureBoxPlus4.Height = 240 / w6
            PictureBoxPlus4.Visible = True
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Refresh()

            ' This block always assigns a path, so it resets FILE_NAMEload3 for the letters after
            ' it. With no style checked, the fourth and fifth letters of row 6 also load O.bmp.
            FILE_NAMEload3 = "\Program Files\PocketSnellen\O.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_up.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_up.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            ' PictureBoxPlus5 is used only by rows 6 and 9. Rows 3, 4, 5, 7 and 8 leave it
            ' unchanged.
            PictureBoxPlus5.Invalidate()
            PictureBoxPlus5.Update()
            PictureBoxPlus5.Image = b2
            PicLeft = n2 * Val(row6x1.Text) : PicTop = n2 * Val(row6y1.Text)
            PictureBoxPlus5.Left = PicLeft + 105 : PictureBoxPlus5.Top = PicTop
            PictureBoxPlus5.Width = 192 / w6
            PictureBoxPlus5.Height = 240 / w6
            PictureBoxPlus5.Visible = True
            PictureBoxPlus5.Update()
            PictureBoxPlus5.Refresh()

            ' For the USA and UK fonts, the fourth and fifth letters both load an L file. LC and
            ' TE give them different directions, right here and down in the next slot.
            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_right.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_right.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus6.Invalidate()
            PictureBoxPlus6.Update()
            PictureBoxPlus6.Image = b2
            PicLeft = n2 * Val(row6x1.Text) : PicTop = n2 * Val(row6y1.Text)
            PictureBoxPlus6.Left = PicLeft + 160 : PictureBoxPlus6.Top = PicTop
            PictureBoxPlus6.Width = 192 / w6
            PictureBoxPlus6.Height = 240 / w6
            PictureBoxPlus6.Visible = True
            PictureBoxPlus6.Update()
            PictureBoxPlus6.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_down.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_down.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus7.Invalidate()
            PictureBoxPlus7.Update()
            PictureBoxPlus7.Image = b2
            PicLeft = n2 * Val(row6x1.Text) : PicTop = n2 * Val(row6y1.Text)
            ' The offsets step by 50, 55, 55 and then 80. With w6 = 10 and 19-pixel letters, the
            ' gaps are 31, 36, 36 and 61 pixels.
            PictureBoxPlus7.Left = PicLeft + 240 : PictureBoxPlus7.Top = PicTop
            PictureBoxPlus7.Width = 192 / w6
            PictureBoxPlus7.Height = 240 / w6
            PictureBoxPlus7.Visible = True
            PictureBoxPlus7.Update()
            PictureBoxPlus7.Refresh()
        End If
        '**********************************************************
        If Val(lbl_counter.Text) = 7 Then
            ' 6/6 gives decimal 1.00 and LogMAR log10(1) = 0, and 20/20 is the same ratio in feet.
            lbl_snellen.Text = "6/6" : lbl_LOGMAR.Text = "0.00" : lbl_feet.Text = "20/20" : lbl_decimal.Text = "1.00"
            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_left.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_left.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus2.Invalidate()
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Image = b2
            ' Row 7's origin comes from row7x1 and row7y1, read again for each of its five
            ' letters.
            PicLeft = n2 * Val(row7x1.Text) : PicTop = n2 * Val(row7y1.Text)
            PictureBoxPlus2.Left = PicLeft : PictureBoxPlus2.Top = PicTop
            ' With w7 = 16 each letter is 12 x 15.
            PictureBoxPlus2.Width = 192 / w7
            PictureBoxPlus2.Height = 240 / w7
            PictureBoxPlus2.Visible = True
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\C1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\C.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_down.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_down.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus4.Invalidate()
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Image = b2
            PicLeft = n2 * Val(row7x1.Text) : PicTop = n2 * Val(row7y1.Text)
            ' Rows 7 to 9 space their five letters 40 pixels apart, starting at the row origin.
            PictureBoxPlus4.Left = PicLeft + 40 : PictureBoxPlus4.Top = PicTop
            ' With 12-pixel letters 40 apart, the gaps are 28 pixels. The letters overlap once 192
            ' / w7 exceeds 40, that is, when w7 is below 4.8.
            PictureBoxPlus4.Width = 192 / w7
            PictureBoxPlus4.Height = 240 / w7
            PictureBoxPlus4.Visible = True
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\T1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\T.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_up.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_up.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus6.Invalidate()
            PictureBoxPlus6.Update()
            PictureBoxPlus6.Image = b2
            PicLeft = n2 * Val(row7x1.Text) : PicTop = n2 * Val(row7y1.Text)
            PictureBoxPlus6.Left = PicLeft + 80 : PictureBoxPlus6.Top = PicTop
            PictureBoxPlus6.Width = 192 / w7
            PictureBoxPlus6.Height = 240 / w7
            PictureBoxPlus6.Visible = True
            PictureBoxPlus6.Update()
            PictureBoxPlus6.Refresh()

            ' This block sets a path even with no style checked, so the fifth letter of row 7 then
            ' also loads O.bmp.
            FILE_NAMEload3 = "\Program Files\PocketSnellen\O.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_right.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_right.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus7.Invalidate()
            PictureBoxPlus7.Update()
            PictureBoxPlus7.Image = b2
            PicLeft = n2 * Val(row7x1.Text) : PicTop = n2 * Val(row7y1.Text)
            PictureBoxPlus7.Left = PicLeft + 120 : PictureBoxPlus7.Top = PicTop
            PictureBoxPlus7.Width = 192 / w7
            PictureBoxPlus7.Height = 240 / w7
            PictureBoxPlus7.Visible = True
            PictureBoxPlus7.Update()
            PictureBoxPlus7.Refresh()

            ' Here the UK font loads E.bmp, while row 1 gives the UK font A.bmp in its first slot.
            ' Each slot picks its own UK file.
            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_left.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_left.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            ' PictureBoxPlus8 is used only by rows 5, 7 and 8. When row 9 follows one of them,
            ' this box keeps the letter that row drew.
            PictureBoxPlus8.Invalidate()
            PictureBoxPlus8.Update()
            PictureBoxPlus8.Image = b2
            PicLeft = n2 * Val(row7x1.Text) : PicTop = n2 * Val(row7y1.Text)
            ' The fifth letter ends at PicLeft + 160 + 192 / w7, which is 172 pixels right of the
            ' origin for w7 = 16.
            PictureBoxPlus8.Left = PicLeft + 160 : PictureBoxPlus8.Top = PicTop
            PictureBoxPlus8.Width = 192 / w7
            PictureBoxPlus8.Height = 240 / w7
            PictureBoxPlus8.Visible = True
            PictureBoxPlus8.Update()
            PictureBoxPlus8.Refresh()
        End If
        '**********************************************************
        If Val(lbl_counter.Text) = 8 Then
            ' For 6/5, LogMAR is log10(5 / 6), about -0.079, written "-0.08". 20/16 works out to
            ' 20 / 16 = 1.25 as a decimal.
            lbl_snellen.Text = "6/5" : lbl_LOGMAR.Text = "-0.08" : lbl_feet.Text = "20/16" : lbl_decimal.Text = "1.25"

            ' Row 8 starts with this block, so its first letter always has a defined path even
            ' when no style is checked.
            FILE_NAMEload3 = "\Program Files\PocketSnellen\O.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_down.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_down.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus2.Invalidate()
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Image = b2
            PicLeft = n2 * Val(row8x1.Text) : PicTop = n2 * Val(row8y1.Text)
            PictureBoxPlus2.Left = PicLeft : PictureBoxPlus2.Top = PicTop
            ' With w8 = 20 the width is 9.6, stored as 10, and the height is 12.
            PictureBoxPlus2.Width = 192 / w8
            PictureBoxPlus2.Height = 240 / w8
            PictureBoxPlus2.Visible = True
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\T1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\T.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_right.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_right.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus4.Invalidate()
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Image = b2
            PicLeft = n2 * Val(row8x1.Text) : PicTop = n2 * Val(row8y1.Text)
            ' Row 8 reuses row 7's 40-pixel spacing and the same five boxes. Going from row 7 to
            ' row 8 therefore replaces every letter row 7 drew.
            PictureBoxPlus4.Left = PicLeft + 40 : PictureBoxPlus4.Top = PicTop
            PictureBoxPlus4.Width = 192 / w8
            PictureBoxPlus4.Height = 240 / w8
            PictureBoxPlus4.Visible = True
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_up.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_up.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus6.Invalidate()
            PictureBoxPlus6.Update()
            PictureBoxPlus6.Image = b2
            PicLeft = n2 * Val(row8x1.Text) : PicTop = n2 * Val(row8y1.Text)
            PictureBoxPlus6.Left = PicLeft + 80 : PictureBoxPlus6.Top = PicTop
            PictureBoxPlus6.Width = 192 / w8
            PictureBoxPlus6.Height = 240 / w8
            PictureBoxPlus6.Visible = True
            PictureBoxPlus6.Update()
            PictureBoxPlus6.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_down.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_down.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus7.Invalidate()
            PictureBoxPlus7.Update()
            PictureBoxPlus7.Image = b2
            PicLeft = n2 * Val(row8x1.Text) : PicTop = n2 * Val(row8y1.Text)
            PictureBoxPlus7.Left = PicLeft + 120 : PictureBoxPlus7.Top = PicTop
            PictureBoxPlus7.Width = 192 / w8
            PictureBoxPlus7.Height = 240 / w8
            PictureBoxPlus7.Visible = True
            PictureBoxPlus7.Update()
            PictureBoxPlus7.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\N1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\N.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_right.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_right.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus8.Invalidate()
            PictureBoxPlus8.Update()
            PictureBoxPlus8.Image = b2
            PicLeft = n2 * Val(row8x1.Text) : PicTop = n2 * Val(row8y1.Text)
            PictureBoxPlus8.Left = PicLeft + 160 : PictureBoxPlus8.Top = PicTop
            PictureBoxPlus8.Width = 192 / w8
            PictureBoxPlus8.Height = 240 / w8
            PictureBoxPlus8.Visible = True
            PictureBoxPlus8.Update()
            PictureBoxPlus8.Refresh()
        End If
        '**********************************************************

        If Val(lbl_counter.Text) = 9 Then
            ' This row sets the same four labels as the others, only in a different order.
            lbl_LOGMAR.Text = "-0.18" : lbl_snellen.Text = "6/4" : lbl_feet.Text = "20/12.5" : lbl_decimal.Text = "1.60"
            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\L.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_up.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_up.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus2.Invalidate()
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Image = b2
            ' Row 9's origin comes from row9x1 and row9y1, read again for each of its five
            ' letters.
            PicLeft = n2 * Val(row9x1.Text) : PicTop = n2 * Val(row9y1.Text)
            PictureBoxPlus2.Left = PicLeft : PictureBoxPlus2.Top = PicTop
            ' With w9 = 25 the width is 7.68, stored as 8, and the height is 9.6, stored as 10.
            PictureBoxPlus2.Width = 192 / w9
            PictureBoxPlus2.Height = 240 / w9
            PictureBoxPlus2.Visible = True
            PictureBoxPlus2.Update()
            PictureBoxPlus2.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\H1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\H.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_left.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_left.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus4.Invalidate()
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Image = b2
            PicLeft = n2 * Val(row9x1.Text) : PicTop = n2 * Val(row9y1.Text)
            PictureBoxPlus4.Left = PicLeft + 40 : PictureBoxPlus4.Top = PicTop
            PictureBoxPlus4.Width = 192 / w9
            PictureBoxPlus4.Height = 240 / w9
            PictureBoxPlus4.Visible = True
            PictureBoxPlus4.Update()
            PictureBoxPlus4.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\T1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\T.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_down.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_right.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            ' Row 9 puts PictureBoxPlus5 in the third slot, where rows 7 and 8 use
            ' PictureBoxPlus6. The offsets are the same, but each later box moves back one slot.
            PictureBoxPlus5.Invalidate()
            PictureBoxPlus5.Update()
            PictureBoxPlus5.Image = b2
            PicLeft = n2 * Val(row9x1.Text) : PicTop = n2 * Val(row9y1.Text)
            PictureBoxPlus5.Left = PicLeft + 80 : PictureBoxPlus5.Top = PicTop
            PictureBoxPlus5.Width = 192 / w9
            PictureBoxPlus5.Height = 240 / w9
            PictureBoxPlus5.Visible = True
            PictureBoxPlus5.Update()
            PictureBoxPlus5.Refresh()

            ' This block sets a path whatever the style, so with no style checked the fifth letter
            ' of row 9 also loads O.bmp.
            FILE_NAMEload3 = "\Program Files\PocketSnellen\O.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_left.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_left.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus6.Invalidate()
            PictureBoxPlus6.Update()
            PictureBoxPlus6.Image = b2
            PicLeft = n2 * Val(row9x1.Text) : PicTop = n2 * Val(row9y1.Text)
            PictureBoxPlus6.Left = PicLeft + 120 : PictureBoxPlus6.Top = PicTop
            PictureBoxPlus6.Width = 192 / w9
            PictureBoxPlus6.Height = 240 / w9
            PictureBoxPlus6.Visible = True
            PictureBoxPlus6.Update()
            PictureBoxPlus6.Refresh()

            If mnu_USAfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\C1.bmp"
            If mnu_UKfont.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\C.bmp"
            If mnu_LC.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\c_down.bmp"
            If mnu_TE.Checked = True Then FILE_NAMEload3 = "\Program Files\PocketSnellen\E_down.bmp"

            b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
            If b2 Is Nothing Then
                MessageBox.Show("Cannot load file.")
            End If
            PictureBoxPlus7.Invalidate()
            PictureBoxPlus7.Update()
            PictureBoxPlus7.Image = b2
            PicLeft = n2 * Val(row9x1.Text) : PicTop = n2 * Val(row9y1.Text)
            ' The fifth letter ends at PicLeft + 160 + 192 / w9, which is 168 pixels right of the
            ' origin for w9 = 25.
            PictureBoxPlus7.Left = PicLeft + 160 : PictureBoxPlus7.Top = PicTop
            PictureBoxPlus7.Width = 192 / w9
            PictureBoxPlus7.Height = 240 / w9
            PictureBoxPlus7.Visible = True
            PictureBoxPlus7.Update()
            PictureBoxPlus7.Refresh()
        End If
        ' Exit Sub stops a successful run from falling into the error handler below.
        Exit Sub

' Err.Description is appended so the message shows which failure occurred. This may be a file that
' couldn't be read or a size that overflowed.
error_handler:
        ' MsgBox with MsgBoxStyle.Information shows an information icon and an OK button, and it
        ' blocks until the user closes it. Err.Description holds the text of the error that
        ' stopped the row.
        MsgBox("Unable to show image file. This file might be missing. Please contact support. " & Err.Description, MsgBoxStyle.Information)

        ' Leaving with Exit Sub rather than Resume ends the click, and the error state is cleared
        ' on exit. The next click starts over from the calibration fields and lbl_counter.
        Exit Sub
    End Sub


End Class
