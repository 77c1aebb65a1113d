' Stand-in for the third-party HoodCanalSystems.PictureBoxPlus control, which can't be had here.
' The form only calls members that PictureBox already has, so this adds nothing to it.
Namespace Global.HoodCanalSystems
    Public Class PictureBoxPlus
        Inherits System.Windows.Forms.PictureBox
    End Class
End Namespace
