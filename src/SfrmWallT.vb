Imports Microsoft.Office.Interop
Partial Public Class SfrmWallT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every WithEvents control field is Nothing until InitializeComponent runs, so nothing may
    ''' touch them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not from the finalizer. Other
        ' managed objects may already be finalized in that case, so they are touched only here.
        If disposing Then
            ' components stays Nothing if nothing was added to the container, so it must be
            ' checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call must run in both cases so the window handle and the base form's resources
        ' are released.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents TabC As System.Windows.Forms.TabControl
    Friend WithEvents X_01 As System.Windows.Forms.TabPage
    Friend WithEvents txtPwiX1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents gdX1 As System.Windows.Forms.DataGrid
    Friend WithEvents Y_01 As System.Windows.Forms.TabPage
    Friend WithEvents txtPwiY1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gdY1 As System.Windows.Forms.DataGrid
    Friend WithEvents X_02 As System.Windows.Forms.TabPage
    Friend WithEvents txtPwiX2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gdX2 As System.Windows.Forms.DataGrid
    Friend WithEvents Y_02 As System.Windows.Forms.TabPage
    Friend WithEvents txtPwiY2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gdY2 As System.Windows.Forms.DataGrid
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnDetail As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSwiX1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSwiY1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSwiX2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtSwiY2 As System.Windows.Forms.TextBox
    Friend WithEvents btnBuzai As System.Windows.Forms.Button
    Friend WithEvents btnSort As System.Windows.Forms.Button

    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 35 elements, 0 through 34. Each starts as
    ''' Nothing, not an empty string, until assigned. Being Public, any holder of the form can
    ''' replace or resize it.
    ''' </summary>
    Public datVal(34) As String

    ''' <summary>
    ''' Likewise 13 elements, indexes 0 through 12, each Nothing until set.
    ''' </summary>
    Public datJiku2(12) As String

    ''' <summary>
    ''' An Integer field starts at 0 until something assigns it.
    ''' </summary>
    Public datN_Buzai As Integer

End Class
