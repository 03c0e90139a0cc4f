Friend Class frmReportOptions
    Inherits System.Windows.Forms.Form
End Class
