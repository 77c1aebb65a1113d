Partial Public Class Snellen1
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Snellen1))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnu_save = New System.Windows.Forms.MenuItem
        Me.mnu_open = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.mnu_TE = New System.Windows.Forms.MenuItem
        Me.mnu_LC = New System.Windows.Forms.MenuItem
        Me.mnu_USAfont = New System.Windows.Forms.MenuItem
        Me.mnu_UKfont = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.image1 = New HoodCanalSystems.PictureBoxPlus
        Me.AdvButton1 = New System.Windows.Forms.Button
        Me.AdvButton2 = New System.Windows.Forms.Button
        Me.lbl_snellen = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.lbl_advice = New System.Windows.Forms.Label
        Me.lbl_counter = New System.Windows.Forms.Label
        Me.PictureBoxPlus2 = New HoodCanalSystems.PictureBoxPlus
        Me.PictureBoxPlus3 = New HoodCanalSystems.PictureBoxPlus
        Me.cmd_showimage = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.AdvLabel14 = New System.Windows.Forms.Label
        Me.row10x3 = New System.Windows.Forms.TextBox
        Me.row10y2 = New System.Windows.Forms.TextBox
        Me.row10x2 = New System.Windows.Forms.TextBox
        Me.row10y1 = New System.Windows.Forms.TextBox
        Me.row10x1 = New System.Windows.Forms.TextBox
        Me.row9x3 = New System.Windows.Forms.TextBox
        Me.row2x3 = New System.Windows.Forms.TextBox
        Me.row8x3 = New System.Windows.Forms.TextBox
        Me.row7x3 = New System.Windows.Forms.TextBox
        Me.row6x3 = New System.Windows.Forms.TextBox
        Me.row5x3 = New System.Windows.Forms.TextBox
        Me.row4x3 = New System.Windows.Forms.TextBox
        Me.row3x3 = New System.Windows.Forms.TextBox
        Me.AdvLabel11 = New System.Windows.Forms.Label
        Me.row9y2 = New System.Windows.Forms.TextBox
        Me.row9x2 = New System.Windows.Forms.TextBox
        Me.row9y1 = New System.Windows.Forms.TextBox
        Me.row9x1 = New System.Windows.Forms.TextBox
        Me.row1x3 = New System.Windows.Forms.TextBox
        Me.row1y2 = New System.Windows.Forms.TextBox
        Me.row1x2 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.row2y2 = New System.Windows.Forms.TextBox
        Me.row2x2 = New System.Windows.Forms.TextBox
        Me.AdvLabel10 = New System.Windows.Forms.Label
        Me.AdvLabel9 = New System.Windows.Forms.Label
        Me.row8y2 = New System.Windows.Forms.TextBox
        Me.row8x2 = New System.Windows.Forms.TextBox
        Me.row7y2 = New System.Windows.Forms.TextBox
        Me.row7x2 = New System.Windows.Forms.TextBox
        Me.row8y1 = New System.Windows.Forms.TextBox
        Me.row8x1 = New System.Windows.Forms.TextBox
        Me.row7y1 = New System.Windows.Forms.TextBox
        Me.row7x1 = New System.Windows.Forms.TextBox
        Me.AdvLabel7 = New System.Windows.Forms.Label
        Me.row6y2 = New System.Windows.Forms.TextBox
        Me.row6x2 = New System.Windows.Forms.TextBox
        Me.row5y2 = New System.Windows.Forms.TextBox
        Me.row5x2 = New System.Windows.Forms.TextBox
        Me.row6y1 = New System.Windows.Forms.TextBox
        Me.row6x1 = New System.Windows.Forms.TextBox
        Me.AdvLabel8 = New System.Windows.Forms.Label
        Me.row5y1 = New System.Windows.Forms.TextBox
        Me.row5x1 = New System.Windows.Forms.TextBox
        Me.AdvLabel5 = New System.Windows.Forms.Label
        Me.row4y2 = New System.Windows.Forms.TextBox
        Me.row4x2 = New System.Windows.Forms.TextBox
        Me.row3y2 = New System.Windows.Forms.TextBox
        Me.row3x2 = New System.Windows.Forms.TextBox
        Me.row4y1 = New System.Windows.Forms.TextBox
        Me.row4x1 = New System.Windows.Forms.TextBox
        Me.AdvLabel6 = New System.Windows.Forms.Label
        Me.row3y1 = New System.Windows.Forms.TextBox
        Me.row3x1 = New System.Windows.Forms.TextBox
        Me.AdvLabel4 = New System.Windows.Forms.Label
        Me.row2y1 = New System.Windows.Forms.TextBox
        Me.row2x1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.AdvLabel2 = New System.Windows.Forms.Label
        Me.row1y1 = New System.Windows.Forms.TextBox
        Me.row1x1 = New System.Windows.Forms.TextBox
        Me.lbl_version = New System.Windows.Forms.Label
        Me.PictureBoxPlus4 = New HoodCanalSystems.PictureBoxPlus
        Me.PictureBoxPlus5 = New HoodCanalSystems.PictureBoxPlus
        Me.PictureBoxPlus6 = New HoodCanalSystems.PictureBoxPlus
        Me.PictureBoxPlus7 = New HoodCanalSystems.PictureBoxPlus
        Me.PictureBoxPlus8 = New HoodCanalSystems.PictureBoxPlus
        Me.lbl_LOGMAR = New System.Windows.Forms.Label
        Me.lbl_read18pt = New System.Windows.Forms.Label
        Me.lbl_read14pt = New System.Windows.Forms.Label
        Me.lbl_read7pt = New System.Windows.Forms.Label
        Me.lbl_read10pt = New System.Windows.Forms.Label
        Me.lbl_read8pt = New System.Windows.Forms.Label
        Me.lbl_read6pt = New System.Windows.Forms.Label
        Me.lbl_feet = New System.Windows.Forms.Label
        Me.lbl_decimal = New System.Windows.Forms.Label
        Me.AdvLabel1 = New System.Windows.Forms.Label
        Me.AdvLabel3 = New System.Windows.Forms.Label
        Me.AdvLabel12 = New System.Windows.Forms.Label
        Me.AdvLabel13 = New System.Windows.Forms.Label
        Me.lbl_J6 = New System.Windows.Forms.Label
        Me.lbl_J9 = New System.Windows.Forms.Label
        Me.lbl_J8 = New System.Windows.Forms.Label
        Me.lbl_J10 = New System.Windows.Forms.Label
        Me.image_red = New System.Windows.Forms.PictureBox
        Me.image_green = New System.Windows.Forms.PictureBox
        Me.lbl_tiny1 = New System.Windows.Forms.Label
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.lbl_N5 = New System.Windows.Forms.Label
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem4)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem11)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem1.MenuItems.Add(Me.mnu_save)
        Me.MenuItem1.MenuItems.Add(Me.mnu_open)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem1.Text = "File"
        Me.mnu_save.Text = "Save settings"
        Me.mnu_open.Text = "Load settings"
        Me.MenuItem8.Text = "-"
        Me.MenuItem5.Text = "Exit"
        Me.MenuItem4.MenuItems.Add(Me.MenuItem2)
        Me.MenuItem4.MenuItems.Add(Me.MenuItem12)
        Me.MenuItem4.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem4.MenuItems.Add(Me.MenuItem13)
        Me.MenuItem4.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem4.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem4.Text = "View"
        Me.MenuItem2.Text = "Settings"
        Me.MenuItem12.Text = "-"
        Me.MenuItem3.Checked = True
        Me.MenuItem3.Text = "Snellen chart"
        Me.MenuItem13.Text = "-"
        Me.MenuItem6.Text = "Reading plate"
        Me.MenuItem11.MenuItems.Add(Me.mnu_TE)
        Me.MenuItem11.MenuItems.Add(Me.mnu_LC)
        Me.MenuItem11.MenuItems.Add(Me.mnu_USAfont)
        Me.MenuItem11.MenuItems.Add(Me.mnu_UKfont)
        Me.MenuItem11.Text = "Tools"
        Me.mnu_TE.Text = "Switch to Tumbling E's"
        Me.mnu_LC.Text = "Switch to Landholt C"
        Me.mnu_USAfont.Checked = True
        Me.mnu_USAfont.Text = "Switch to USA font"
        Me.mnu_UKfont.Text = "Switch to UK font"
        Me.MenuItem7.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem7.Text = "Help"
        Me.MenuItem9.Text = "About"
        Me.image1.Location = New System.Drawing.Point(568, 8)
        Me.image1.Size = New System.Drawing.Size(24, 32)
        Me.image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.AdvButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AdvButton1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.AdvButton1.Location = New System.Drawing.Point(192, 224)
        Me.AdvButton1.Size = New System.Drawing.Size(40, 40)
        Me.AdvButton1.Text = ">>"
        Me.AdvButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AdvButton2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.AdvButton2.Location = New System.Drawing.Point(8, 224)
        Me.AdvButton2.Size = New System.Drawing.Size(40, 40)
        Me.AdvButton2.Text = "<<"
        Me.lbl_snellen.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_snellen.Location = New System.Drawing.Point(120, 224)
        Me.lbl_snellen.Size = New System.Drawing.Size(32, 24)
        Me.lbl_snellen.Text = "n/a"
        Me.SaveFileDialog1.FileName = "doc1"
        Me.lbl_advice.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_advice.ForeColor = System.Drawing.Color.LightCoral
        Me.lbl_advice.Location = New System.Drawing.Point(0, 0)
        Me.lbl_advice.Size = New System.Drawing.Size(32, 24)
        Me.lbl_advice.Text = "Hold at 3m"
        Me.lbl_counter.ForeColor = System.Drawing.Color.Red
        Me.lbl_counter.Location = New System.Drawing.Point(216, 0)
        Me.lbl_counter.Size = New System.Drawing.Size(24, 16)
        Me.lbl_counter.Text = "1"
        Me.PictureBoxPlus2.Image = CType(resources.GetObject("PictureBoxPlus2.Image"), System.Drawing.Image)
        Me.PictureBoxPlus2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxPlus2.Size = New System.Drawing.Size(248, 256)
        Me.PictureBoxPlus2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPlus3.Location = New System.Drawing.Point(224, 248)
        Me.PictureBoxPlus3.Size = New System.Drawing.Size(16, 16)
        Me.cmd_showimage.BackColor = System.Drawing.Color.LightGray
        Me.cmd_showimage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.cmd_showimage.Location = New System.Drawing.Point(216, 16)
        Me.cmd_showimage.Size = New System.Drawing.Size(24, 24)
        Me.cmd_showimage.Text = "AdvButton3"
        Me.cmd_showimage.Visible = False
        Me.Timer1.Enabled = True
        Me.Panel1.Controls.Add(Me.AdvLabel14)
        Me.Panel1.Controls.Add(Me.row10x3)
        Me.Panel1.Controls.Add(Me.row10y2)
        Me.Panel1.Controls.Add(Me.row10x2)
        Me.Panel1.Controls.Add(Me.row10y1)
        Me.Panel1.Controls.Add(Me.row10x1)
        Me.Panel1.Controls.Add(Me.row9x3)
        Me.Panel1.Controls.Add(Me.row2x3)
        Me.Panel1.Controls.Add(Me.row8x3)
        Me.Panel1.Controls.Add(Me.row7x3)
        Me.Panel1.Controls.Add(Me.row6x3)
        Me.Panel1.Controls.Add(Me.row5x3)
        Me.Panel1.Controls.Add(Me.row4x3)
        Me.Panel1.Controls.Add(Me.row3x3)
        Me.Panel1.Controls.Add(Me.AdvLabel11)
        Me.Panel1.Controls.Add(Me.row9y2)
        Me.Panel1.Controls.Add(Me.row9x2)
        Me.Panel1.Controls.Add(Me.row9y1)
        Me.Panel1.Controls.Add(Me.row9x1)
        Me.Panel1.Controls.Add(Me.row1x3)
        Me.Panel1.Controls.Add(Me.row1y2)
        Me.Panel1.Controls.Add(Me.row1x2)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.row2y2)
        Me.Panel1.Controls.Add(Me.row2x2)
        Me.Panel1.Controls.Add(Me.AdvLabel10)
        Me.Panel1.Controls.Add(Me.AdvLabel9)
        Me.Panel1.Controls.Add(Me.row8y2)
        Me.Panel1.Controls.Add(Me.row8x2)
        Me.Panel1.Controls.Add(Me.row7y2)
        Me.Panel1.Controls.Add(Me.row7x2)
        Me.Panel1.Controls.Add(Me.row8y1)
        Me.Panel1.Controls.Add(Me.row8x1)
        Me.Panel1.Controls.Add(Me.row7y1)
        Me.Panel1.Controls.Add(Me.row7x1)
        Me.Panel1.Controls.Add(Me.AdvLabel7)
        Me.Panel1.Controls.Add(Me.row6y2)
        Me.Panel1.Controls.Add(Me.row6x2)
        Me.Panel1.Controls.Add(Me.row5y2)
        Me.Panel1.Controls.Add(Me.row5x2)
        Me.Panel1.Controls.Add(Me.row6y1)
        Me.Panel1.Controls.Add(Me.row6x1)
        Me.Panel1.Controls.Add(Me.AdvLabel8)
        Me.Panel1.Controls.Add(Me.row5y1)
        Me.Panel1.Controls.Add(Me.row5x1)
        Me.Panel1.Controls.Add(Me.AdvLabel5)
        Me.Panel1.Controls.Add(Me.row4y2)
        Me.Panel1.Controls.Add(Me.row4x2)
        Me.Panel1.Controls.Add(Me.row3y2)
        Me.Panel1.Controls.Add(Me.row3x2)
        Me.Panel1.Controls.Add(Me.row4y1)
        Me.Panel1.Controls.Add(Me.row4x1)
        Me.Panel1.Controls.Add(Me.AdvLabel6)
        Me.Panel1.Controls.Add(Me.row3y1)
        Me.Panel1.Controls.Add(Me.row3x1)
        Me.Panel1.Controls.Add(Me.AdvLabel4)
        Me.Panel1.Controls.Add(Me.row2y1)
        Me.Panel1.Controls.Add(Me.row2x1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.AdvLabel2)
        Me.Panel1.Controls.Add(Me.row1y1)
        Me.Panel1.Controls.Add(Me.row1x1)
        Me.Panel1.Controls.Add(Me.cmd_showimage)
        Me.Panel1.Location = New System.Drawing.Point(288, 0)
        Me.Panel1.Size = New System.Drawing.Size(272, 304)
        Me.Panel1.Visible = False
        Me.AdvLabel14.Location = New System.Drawing.Point(16, 240)
        Me.AdvLabel14.Size = New System.Drawing.Size(40, 16)
        Me.AdvLabel14.Text = "admin"
        Me.AdvLabel14.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.row10x3.Location = New System.Drawing.Point(168, 240)
        Me.row10x3.Size = New System.Drawing.Size(24, 21)
        Me.row10y2.Location = New System.Drawing.Point(136, 240)
        Me.row10y2.Size = New System.Drawing.Size(24, 21)
        Me.row10x2.Location = New System.Drawing.Point(112, 240)
        Me.row10x2.Size = New System.Drawing.Size(24, 21)
        Me.row10y1.Location = New System.Drawing.Point(80, 240)
        Me.row10y1.Size = New System.Drawing.Size(24, 21)
        Me.row10x1.Location = New System.Drawing.Point(56, 240)
        Me.row10x1.Size = New System.Drawing.Size(24, 21)
        Me.row9x3.Location = New System.Drawing.Point(168, 216)
        Me.row9x3.Size = New System.Drawing.Size(24, 21)
        Me.row2x3.Location = New System.Drawing.Point(168, 48)
        Me.row2x3.Size = New System.Drawing.Size(24, 21)
        Me.row8x3.Location = New System.Drawing.Point(168, 192)
        Me.row8x3.Size = New System.Drawing.Size(24, 21)
        Me.row7x3.Location = New System.Drawing.Point(168, 168)
        Me.row7x3.Size = New System.Drawing.Size(24, 21)
        Me.row6x3.Location = New System.Drawing.Point(168, 144)
        Me.row6x3.Size = New System.Drawing.Size(24, 21)
        Me.row5x3.Location = New System.Drawing.Point(168, 120)
        Me.row5x3.Size = New System.Drawing.Size(24, 21)
        Me.row4x3.Location = New System.Drawing.Point(168, 96)
        Me.row4x3.Size = New System.Drawing.Size(24, 21)
        Me.row3x3.Location = New System.Drawing.Point(168, 72)
        Me.row3x3.Size = New System.Drawing.Size(24, 21)
        Me.AdvLabel11.Location = New System.Drawing.Point(16, 216)
        Me.AdvLabel11.Size = New System.Drawing.Size(40, 16)
        Me.AdvLabel11.Text = "6/4"
        Me.AdvLabel11.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.row9y2.Location = New System.Drawing.Point(136, 216)
        Me.row9y2.Size = New System.Drawing.Size(24, 21)
        Me.row9x2.Location = New System.Drawing.Point(112, 216)
        Me.row9x2.Size = New System.Drawing.Size(24, 21)
        Me.row9y1.Location = New System.Drawing.Point(80, 216)
        Me.row9y1.Size = New System.Drawing.Size(24, 21)
        Me.row9x1.Location = New System.Drawing.Point(56, 216)
        Me.row9x1.Size = New System.Drawing.Size(24, 21)
        Me.row1x3.Location = New System.Drawing.Point(168, 24)
        Me.row1x3.Size = New System.Drawing.Size(24, 21)
        Me.row1y2.Location = New System.Drawing.Point(136, 24)
        Me.row1y2.Size = New System.Drawing.Size(24, 21)
        Me.row1x2.Location = New System.Drawing.Point(112, 24)
        Me.row1x2.Size = New System.Drawing.Size(24, 21)
        Me.Label10.Location = New System.Drawing.Point(112, 8)
        Me.Label10.Size = New System.Drawing.Size(72, 16)
        Me.Label10.Text = "scalefactor"
        Me.row2y2.Location = New System.Drawing.Point(136, 48)
        Me.row2y2.Size = New System.Drawing.Size(24, 21)
        Me.row2x2.Location = New System.Drawing.Point(112, 48)
        Me.row2x2.Size = New System.Drawing.Size(24, 21)
        Me.AdvLabel10.Location = New System.Drawing.Point(16, 192)
        Me.AdvLabel10.Size = New System.Drawing.Size(40, 16)
        Me.AdvLabel10.Text = "6/5"
        Me.AdvLabel10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.AdvLabel9.Location = New System.Drawing.Point(16, 168)
        Me.AdvLabel9.Size = New System.Drawing.Size(40, 16)
        Me.AdvLabel9.Text = "6/6"
        Me.AdvLabel9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.row8y2.Location = New System.Drawing.Point(136, 192)
        Me.row8y2.Size = New System.Drawing.Size(24, 21)
        Me.row8x2.Location = New System.Drawing.Point(112, 192)
        Me.row8x2.Size = New System.Drawing.Size(24, 21)
        Me.row7y2.Location = New System.Drawing.Point(136, 168)
        Me.row7y2.Size = New System.Drawing.Size(24, 21)
        Me.row7x2.Location = New System.Drawing.Point(112, 168)
        Me.row7x2.Size = New System.Drawing.Size(24, 21)
        Me.row8y1.Location = New System.Drawing.Point(80, 192)
        Me.row8y1.Size = New System.Drawing.Size(24, 21)
        Me.row8x1.Location = New System.Drawing.Point(56, 192)
        Me.row8x1.Size = New System.Drawing.Size(24, 21)
        Me.row7y1.Location = New System.Drawing.Point(80, 168)
        Me.row7y1.Size = New System.Drawing.Size(24, 21)
        Me.row7x1.Location = New System.Drawing.Point(56, 168)
        Me.row7x1.Size = New System.Drawing.Size(24, 21)
        Me.AdvLabel7.Location = New System.Drawing.Point(16, 144)
        Me.AdvLabel7.Size = New System.Drawing.Size(40, 16)
        Me.AdvLabel7.Text = "6/9"
        Me.AdvLabel7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.row6y2.Location = New System.Drawing.Point(136, 144)
        Me.row6y2.Size = New System.Drawing.Size(24, 21)
        Me.row6x2.Location = New System.Drawing.Point(112, 144)
        Me.row6x2.Size = New System.Drawing.Size(24, 21)
        Me.row5y2.Location = New System.Drawing.Point(136, 120)
        Me.row5y2.Size = New System.Drawing.Size(24, 21)
        Me.row5x2.Location = New System.Drawing.Point(112, 120)
        Me.row5x2.Size = New System.Drawing.Size(24, 21)
        Me.row6y1.Location = New System.Drawing.Point(80, 144)
        Me.row6y1.Size = New System.Drawing.Size(24, 21)
        Me.row6x1.Location = New System.Drawing.Point(56, 144)
        Me.row6x1.Size = New System.Drawing.Size(24, 21)
        Me.AdvLabel8.Location = New System.Drawing.Point(16, 120)
        Me.AdvLabel8.Size = New System.Drawing.Size(40, 16)
        Me.AdvLabel8.Text = "6/12"
        Me.AdvLabel8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.row5y1.Location = New System.Drawing.Point(80, 120)
        Me.row5y1.Size = New System.Drawing.Size(24, 21)
        Me.row5x1.Location = New System.Drawing.Point(56, 120)
        Me.row5x1.Size = New System.Drawing.Size(24, 21)
        Me.AdvLabel5.Location = New System.Drawing.Point(16, 96)
        Me.AdvLabel5.Size = New System.Drawing.Size(40, 16)
        Me.AdvLabel5.Text = "6/18"
        Me.AdvLabel5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.row4y2.Location = New System.Drawing.Point(136, 96)
        Me.row4y2.Size = New System.Drawing.Size(24, 21)
        Me.row4x2.Location = New System.Drawing.Point(112, 96)
        Me.row4x2.Size = New System.Drawing.Size(24, 21)
        Me.row3y2.Location = New System.Drawing.Point(136, 72)
        Me.row3y2.Size = New System.Drawing.Size(24, 21)
        Me.row3x2.Location = New System.Drawing.Point(112, 72)
        Me.row3x2.Size = New System.Drawing.Size(24, 21)
        Me.row4y1.Location = New System.Drawing.Point(80, 96)
        Me.row4y1.Size = New System.Drawing.Size(24, 21)
        Me.row4x1.Location = New System.Drawing.Point(56, 96)
        Me.row4x1.Size = New System.Drawing.Size(24, 21)
        Me.AdvLabel6.Location = New System.Drawing.Point(16, 72)
        Me.AdvLabel6.Size = New System.Drawing.Size(40, 16)
        Me.AdvLabel6.Text = "6/24"
        Me.AdvLabel6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.row3y1.Location = New System.Drawing.Point(80, 72)
        Me.row3y1.Size = New System.Drawing.Size(24, 21)
        Me.row3x1.Location = New System.Drawing.Point(56, 72)
        Me.row3x1.Size = New System.Drawing.Size(24, 21)
        Me.AdvLabel4.Location = New System.Drawing.Point(16, 48)
        Me.AdvLabel4.Size = New System.Drawing.Size(40, 16)
        Me.AdvLabel4.Text = "6/36"
        Me.AdvLabel4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.row2y1.Location = New System.Drawing.Point(80, 48)
        Me.row2y1.Size = New System.Drawing.Size(24, 21)
        Me.row2x1.Location = New System.Drawing.Point(56, 48)
        Me.row2x1.Size = New System.Drawing.Size(24, 21)
        Me.Label2.Location = New System.Drawing.Point(88, 8)
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.Text = "y"
        Me.Label1.Location = New System.Drawing.Point(64, 8)
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.Text = "x"
        Me.AdvLabel2.Location = New System.Drawing.Point(16, 24)
        Me.AdvLabel2.Size = New System.Drawing.Size(40, 16)
        Me.AdvLabel2.Text = "6/60"
        Me.AdvLabel2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.row1y1.Location = New System.Drawing.Point(80, 24)
        Me.row1y1.Size = New System.Drawing.Size(24, 21)
        Me.row1x1.Location = New System.Drawing.Point(56, 24)
        Me.row1x1.Size = New System.Drawing.Size(24, 21)
        Me.lbl_version.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_version.ForeColor = System.Drawing.Color.IndianRed
        Me.lbl_version.Location = New System.Drawing.Point(56, 256)
        Me.lbl_version.Size = New System.Drawing.Size(136, 14)
        Me.lbl_version.Text = "version 1.4"
        Me.lbl_version.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PictureBoxPlus4.Image = CType(resources.GetObject("PictureBoxPlus4.Image"), System.Drawing.Image)
        Me.PictureBoxPlus4.Location = New System.Drawing.Point(560, 48)
        Me.PictureBoxPlus4.Size = New System.Drawing.Size(40, 32)
        Me.PictureBoxPlus4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPlus5.Image = CType(resources.GetObject("PictureBoxPlus5.Image"), System.Drawing.Image)
        Me.PictureBoxPlus5.Location = New System.Drawing.Point(560, 88)
        Me.PictureBoxPlus5.Size = New System.Drawing.Size(40, 32)
        Me.PictureBoxPlus5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPlus6.Image = CType(resources.GetObject("PictureBoxPlus6.Image"), System.Drawing.Image)
        Me.PictureBoxPlus6.Location = New System.Drawing.Point(560, 128)
        Me.PictureBoxPlus6.Size = New System.Drawing.Size(40, 32)
        Me.PictureBoxPlus6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPlus7.Image = CType(resources.GetObject("PictureBoxPlus7.Image"), System.Drawing.Image)
        Me.PictureBoxPlus7.Location = New System.Drawing.Point(560, 168)
        Me.PictureBoxPlus7.Size = New System.Drawing.Size(40, 32)
        Me.PictureBoxPlus7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPlus8.Image = CType(resources.GetObject("PictureBoxPlus8.Image"), System.Drawing.Image)
        Me.PictureBoxPlus8.Location = New System.Drawing.Point(560, 208)
        Me.PictureBoxPlus8.Size = New System.Drawing.Size(40, 32)
        Me.PictureBoxPlus8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.lbl_LOGMAR.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_LOGMAR.Location = New System.Drawing.Point(120, 242)
        Me.lbl_LOGMAR.Size = New System.Drawing.Size(32, 16)
        Me.lbl_LOGMAR.Text = "n/a"
        Me.lbl_read18pt.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_read18pt.Location = New System.Drawing.Point(21, 2)
        Me.lbl_read18pt.Size = New System.Drawing.Size(264, 37)
        Me.lbl_read18pt.Text = "Art improves nature"
        Me.lbl_read14pt.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_read14pt.Location = New System.Drawing.Point(20, 36)
        Me.lbl_read14pt.Size = New System.Drawing.Size(212, 63)
        Me.lbl_read14pt.Text = "One seventh of your life is spent on a Monday"
        Me.lbl_read7pt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_read7pt.Location = New System.Drawing.Point(24, 161)
        Me.lbl_read7pt.Size = New System.Drawing.Size(216, 63)
        Me.lbl_read7pt.Text = "The smallest flying animal in the world is the bumblebee bat"
        Me.lbl_read10pt.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_read10pt.Location = New System.Drawing.Point(12, 99)
        Me.lbl_read10pt.Size = New System.Drawing.Size(228, 42)
        Me.lbl_read10pt.Text = "A cracked bell never sounds well"
        Me.lbl_read8pt.Location = New System.Drawing.Point(14, 122)
        Me.lbl_read8pt.Size = New System.Drawing.Size(226, 43)
        Me.lbl_read8pt.Text = "Only the wearer knows where the shoe pinches"
        Me.lbl_read6pt.Font = New System.Drawing.Font("Tahoma", 6.7!, System.Drawing.FontStyle.Regular)
        Me.lbl_read6pt.Location = New System.Drawing.Point(26, 194)
        Me.lbl_read6pt.Size = New System.Drawing.Size(130, 16)
        Me.lbl_read6pt.Text = "Maybe you cannot read this"
        Me.lbl_feet.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_feet.Location = New System.Drawing.Point(56, 224)
        Me.lbl_feet.Size = New System.Drawing.Size(48, 24)
        Me.lbl_feet.Text = "n/a"
        Me.lbl_decimal.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_decimal.Location = New System.Drawing.Point(56, 242)
        Me.lbl_decimal.Size = New System.Drawing.Size(48, 16)
        Me.lbl_decimal.Text = "n/a"
        Me.AdvLabel1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.AdvLabel1.Location = New System.Drawing.Point(94, 225)
        Me.AdvLabel1.Size = New System.Drawing.Size(24, 24)
        Me.AdvLabel1.Text = "ft"
        Me.AdvLabel3.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.AdvLabel3.Location = New System.Drawing.Point(148, 225)
        Me.AdvLabel3.Size = New System.Drawing.Size(32, 24)
        Me.AdvLabel3.Text = "m"
        Me.AdvLabel12.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.AdvLabel12.Location = New System.Drawing.Point(148, 243)
        Me.AdvLabel12.Size = New System.Drawing.Size(39, 16)
        Me.AdvLabel12.Text = "LogMAR"
        Me.AdvLabel13.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.AdvLabel13.Location = New System.Drawing.Point(92, 243)
        Me.AdvLabel13.Size = New System.Drawing.Size(28, 16)
        Me.AdvLabel13.Text = "dec."
        Me.lbl_J6.Font = New System.Drawing.Font("Tahoma", 5.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_J6.ForeColor = System.Drawing.Color.Red
        Me.lbl_J6.Location = New System.Drawing.Point(3, 195)
        Me.lbl_J6.Size = New System.Drawing.Size(20, 13)
        Me.lbl_J6.Text = "J6.N6"
        Me.lbl_J6.Visible = False
        Me.lbl_J9.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_J9.ForeColor = System.Drawing.Color.Red
        Me.lbl_J9.Location = New System.Drawing.Point(0, 50)
        Me.lbl_J9.Size = New System.Drawing.Size(22, 28)
        Me.lbl_J9.Text = "J9 N14"
        Me.lbl_J9.Visible = False
        Me.lbl_J8.Font = New System.Drawing.Font("Tahoma", 5.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_J8.ForeColor = System.Drawing.Color.Red
        Me.lbl_J8.Location = New System.Drawing.Point(3, 164)
        Me.lbl_J8.Size = New System.Drawing.Size(20, 11)
        Me.lbl_J8.Text = "J8.N8"
        Me.lbl_J8.Visible = False
        Me.lbl_J10.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_J10.ForeColor = System.Drawing.Color.Red
        Me.lbl_J10.Location = New System.Drawing.Point(0, 8)
        Me.lbl_J10.Size = New System.Drawing.Size(22, 24)
        Me.lbl_J10.Text = "J10 N16"
        Me.lbl_J10.Visible = False
        Me.image_red.Image = CType(resources.GetObject("image_red.Image"), System.Drawing.Image)
        Me.image_red.Location = New System.Drawing.Point(0, 155)
        Me.image_red.Size = New System.Drawing.Size(245, 4)
        Me.image_red.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.image_red.Visible = False
        Me.image_green.Image = CType(resources.GetObject("image_green.Image"), System.Drawing.Image)
        Me.image_green.Location = New System.Drawing.Point(0, 92)
        Me.image_green.Size = New System.Drawing.Size(245, 4)
        Me.image_green.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.image_green.Visible = False
        Me.lbl_tiny1.Font = New System.Drawing.Font("Tahoma", 4.5!, System.Drawing.FontStyle.Regular)
        Me.lbl_tiny1.Location = New System.Drawing.Point(28, 208)
        Me.lbl_tiny1.Size = New System.Drawing.Size(170, 11)
        Me.lbl_tiny1.Text = "the red elephant ate green tomatoes"
        Me.lbl_tiny1.Visible = False
        Me.MenuItem10.Text = "Child's reading plate"
        Me.lbl_N5.Font = New System.Drawing.Font("Tahoma", 5.0!, System.Drawing.FontStyle.Regular)
        Me.lbl_N5.ForeColor = System.Drawing.Color.Red
        Me.lbl_N5.Location = New System.Drawing.Point(3, 206)
        Me.lbl_N5.Size = New System.Drawing.Size(19, 13)
        Me.lbl_N5.Text = "N4.5"
        Me.lbl_N5.Visible = False
        Me.ClientSize = New System.Drawing.Size(610, 270)
        Me.Controls.Add(Me.lbl_tiny1)
        Me.Controls.Add(Me.lbl_read6pt)
        Me.Controls.Add(Me.lbl_read7pt)
        Me.Controls.Add(Me.lbl_N5)
        Me.Controls.Add(Me.image_green)
        Me.Controls.Add(Me.lbl_read14pt)
        Me.Controls.Add(Me.lbl_read18pt)
        Me.Controls.Add(Me.image_red)
        Me.Controls.Add(Me.lbl_read8pt)
        Me.Controls.Add(Me.lbl_J10)
        Me.Controls.Add(Me.lbl_J8)
        Me.Controls.Add(Me.lbl_J9)
        Me.Controls.Add(Me.lbl_J6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AdvLabel13)
        Me.Controls.Add(Me.AdvLabel12)
        Me.Controls.Add(Me.AdvLabel1)
        Me.Controls.Add(Me.AdvLabel3)
        Me.Controls.Add(Me.lbl_decimal)
        Me.Controls.Add(Me.lbl_feet)
        Me.Controls.Add(Me.lbl_read10pt)
        Me.Controls.Add(Me.lbl_LOGMAR)
        Me.Controls.Add(Me.PictureBoxPlus8)
        Me.Controls.Add(Me.PictureBoxPlus7)
        Me.Controls.Add(Me.PictureBoxPlus6)
        Me.Controls.Add(Me.PictureBoxPlus5)
        Me.Controls.Add(Me.PictureBoxPlus4)
        Me.Controls.Add(Me.lbl_snellen)
        Me.Controls.Add(Me.lbl_advice)
        Me.Controls.Add(Me.AdvButton2)
        Me.Controls.Add(Me.AdvButton1)
        Me.Controls.Add(Me.PictureBoxPlus3)
        Me.Controls.Add(Me.lbl_counter)
        Me.Controls.Add(Me.image1)
        Me.Controls.Add(Me.PictureBoxPlus2)
        Me.Controls.Add(Me.lbl_version)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Text = "PocketVision 06"

    End Sub

End Class
