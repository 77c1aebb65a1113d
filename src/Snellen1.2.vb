Partial Public Class Snellen1
    Inherits System.Windows.Forms.Form


End Class
