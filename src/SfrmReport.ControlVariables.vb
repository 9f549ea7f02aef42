Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class SfrmReport
    Inherits System.Windows.Forms.Form

#Region "コントロール変数"

    '**** 2010/02/19 追加 ****
    '**************************

    '**** 2010/02/24 追加

#End Region

End Class
