Option Strict Off
Option Explicit On
Partial Public Class SfrmWallDetail
	Inherits System.Windows.Forms.Form
End Class
