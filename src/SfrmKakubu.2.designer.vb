Partial Class SfrmKakubu
    Inherits System.Windows.Forms.Form

End Class
