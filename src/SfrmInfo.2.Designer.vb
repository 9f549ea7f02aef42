Partial Class SfrmInfo
    Inherits System.Windows.Forms.Form

End Class
