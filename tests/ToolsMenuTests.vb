''' <summary>
''' Clicks each chart set in turn with row 3 filled, then checks that the redraw loads that set's
''' bitmap and that only the clicked item is checked. The redraw runs only while the Snellen chart
''' view is checked, which it is when the form opens.
''' </summary>
Public Class ToolsMenuTests
    Inherits Chart

    <Fact>
    Public Sub EachSwitchShowsTheCurrentRowInItsSetAlone()
        Run(
            Sub()
                Fill(Form.row3x1, Form.row3y1, Form.row3x2, Form.row3y2, Form.row3x3, "0", "0", "0", "2", "")
                Form.lbl_counter.Text = "3"
                Dim sets = {Form.mnu_TE, Form.mnu_LC, Form.mnu_UKfont, Form.mnu_USAfont}
                Dim bitmaps = {"E_left.bmp", "c_left.bmp", "L.bmp", "L1.bmp"}
                For i = 0 To 3
                    sets(i).PerformClick()
                    Assert.EndsWith("\" & bitmaps(i), CStr(Form.FILE_NAMEload3))
                    Assert.Equal({i = 0, i = 1, i = 2, i = 3}, sets.Select(Function(item) item.Checked))
                Next
                Assert.Empty(Met)
            End Sub)
    End Sub
End Class
