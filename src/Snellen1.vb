' Defines the main window of a Windows Forms program and how it starts. Shared Main passes a new
' instance to Application.Run. The constructor builds the controls through InitializeComponent,
' loads one bitmap from a fixed device path, shows it in a picture box and hides a set of
' reading-size labels. The class also keeps drawing state in fields: bitmaps, Graphics handles,
' pens, brushes, colors, counters and two 21 by 21 arrays, which other parts of the partial class
' can use.
Imports System

Partial Public Class Snellen1
    Inherits System.Windows.Forms.Form
    Friend WithEvents AdvButton1 As System.Windows.Forms.Button
    Friend WithEvents AdvButton2 As System.Windows.Forms.Button
    Friend WithEvents PictureBoxPlus1 As HoodCanalSystems.PictureBoxPlus
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_tiny1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_N5 As System.Windows.Forms.Label
    Friend WithEvents lbl_advice As System.Windows.Forms.Label
    Friend WithEvents image_green As System.Windows.Forms.PictureBox
    Friend WithEvents image_red As System.Windows.Forms.PictureBox
    Friend WithEvents row10y1 As System.Windows.Forms.TextBox
    Friend WithEvents row10x2 As System.Windows.Forms.TextBox
    Friend WithEvents row10y2 As System.Windows.Forms.TextBox
    Friend WithEvents row10x3 As System.Windows.Forms.TextBox
    Friend WithEvents row10x1 As System.Windows.Forms.TextBox
    Friend WithEvents row7x2 As System.Windows.Forms.TextBox
    Friend WithEvents row7y2 As System.Windows.Forms.TextBox
    Friend WithEvents row8x2 As System.Windows.Forms.TextBox
    Friend WithEvents row8y2 As System.Windows.Forms.TextBox
    Friend WithEvents row9x2 As System.Windows.Forms.TextBox
    Friend WithEvents row9y2 As System.Windows.Forms.TextBox
    Friend WithEvents row6x2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Application.Run shows the form and runs its message loop. It returns only when that form
    ''' closes, so the program ends with it.
    ''' </summary>
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Snellen1)
    End Sub
    Dim b As Bitmap = Nothing
    ''' <summary>
    ''' These are absolute paths on the device. The bitmaps must be installed in \Program
    ''' Files\PocketSnellen for the loads to succeed. The values are Object, and every use as a path
    ''' converts them to String.
    ''' </summary>
    Public FILE_NAMEload As Object = "\Program Files\PocketSnellen\T.bmp"


    Dim b2 As Bitmap = Nothing
    Public FILE_NAMEload2 As Object = "\Program Files\PocketSnellen\E.bmp"

    Dim b3 As Bitmap = Nothing
    ''' <summary>
    ''' Of the three paths, the constructor reads only this one, and it stores the result in b2
    ''' rather than b3.
    ''' </summary>
    Public FILE_NAMEload3 As Object = "\Program Files\PocketSnellen\O.bmp"

    Dim b4 As Bitmap = Nothing

    ''' <summary>
    ''' With no As clause the elements are Object. VB array bounds are inclusive, so each array has
    ''' indices 0 through 20 in both dimensions, giving 21 × 21 = 441 cells.
    ''' </summary>
    Public array99(20, 20)
    Public array999(20, 20)
    Dim graphics As Graphics
    Dim graphics2 As Graphics
    Dim bitmap As Bitmap
    Dim bitmap1 As Bitmap
    Public srcbitmap1 As Bitmap
    Public testbitmap1 As Bitmap
    Dim hasCapture As Boolean
    Dim oldX As Integer
    Dim oldY As Integer
    Dim oldX_pictureboxplus As Integer
    Dim oldY_pictureboxplus As Integer
    Dim currentColorPanel As Panel
    Public COUNT1 As Double
    ''' <summary>
    ''' These field initializers run inside New, right after MyBase.New and before
    ''' InitializeComponent, so each form instance gets its own pens and brushes.
    ''' </summary>
    Public blackPen As New Pen(System.Drawing.Color.Black)
    Public greenpen As New Pen(System.Drawing.Color.ForestGreen)
    Public redpen As New Pen(System.Drawing.Color.Red)
    Public redbrush As New System.Drawing.SolidBrush(System.Drawing.Color.Red)
    Public blackbrush As New System.Drawing.SolidBrush(System.Drawing.Color.Black)
    Public retinapen As New Pen(System.Drawing.Color.Brown)
    Public retinapen2 As New Pen(System.Drawing.Color.Gold)
    Public brushswitch As Integer
    Public menu1 As Menu
    ''' <summary>
    ''' New Color yields the default empty color value until code assigns a real one.
    ''' </summary>
    Public redcolor1 As Color = New Color
    Public mainbrushcolor As Color = New Color

    Public COUNTER1 As Integer
    Public LASTCOUNTER As Integer
    Friend WithEvents lbl_J10 As System.Windows.Forms.Label
    Friend WithEvents lbl_J8 As System.Windows.Forms.Label
    Friend WithEvents lbl_J9 As System.Windows.Forms.Label
    Friend WithEvents lbl_J6 As System.Windows.Forms.Label
    Friend WithEvents mnu_TE As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_LC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_UKfont As System.Windows.Forms.MenuItem
    Friend WithEvents mnu_USAfont As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents AdvLabel14 As System.Windows.Forms.Label
    Friend WithEvents AdvLabel13 As System.Windows.Forms.Label
    Friend WithEvents AdvLabel12 As System.Windows.Forms.Label
    Friend WithEvents AdvLabel3 As System.Windows.Forms.Label
    Friend WithEvents AdvLabel1 As System.Windows.Forms.Label
    Friend WithEvents lbl_decimal As System.Windows.Forms.Label
    Friend WithEvents lbl_feet As System.Windows.Forms.Label
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents lbl_read6pt As System.Windows.Forms.Label
    Friend WithEvents lbl_read8pt As System.Windows.Forms.Label
    Friend WithEvents lbl_read10pt As System.Windows.Forms.Label
    Friend WithEvents lbl_read7pt As System.Windows.Forms.Label
    Friend WithEvents lbl_read14pt As System.Windows.Forms.Label
    Friend WithEvents lbl_read18pt As System.Windows.Forms.Label

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Everything below uses controls created by InitializeComponent, so it must stay after
        ' that call.
        ' This loads the file named by FILE_NAMEload3 into b2, the field that PictureBoxPlus2 then
        ' shows.
        b2 = CreateBitmapFromFile2(Nothing, FILE_NAMEload3)
        ' A failed load only shows a message. The constructor carries on, assigns Nothing as the
        ' image, and the form still opens.
        If b2 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        PictureBoxPlus2.Invalidate()
        PictureBoxPlus2.Update()
        PictureBoxPlus2.Image = b2
        ' The six reading-size labels start hidden. Only their Visible flag changes here, so their
        ' text and placement come from InitializeComponent.
        lbl_read6pt.Visible = False
        lbl_read7pt.Visible = False
        lbl_read8pt.Visible = False
        lbl_read10pt.Visible = False
        lbl_read14pt.Visible = False
        lbl_read18pt.Visible = False
    End Sub

#End Region

    ''' <summary>
    ''' Forwards straight to the base Form's Dispose; this override does no extra cleanup of its
    ''' own.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
End Class
