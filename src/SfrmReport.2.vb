Partial Public Class SfrmReport
    Inherits System.Windows.Forms.Form

End Class
