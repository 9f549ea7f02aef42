' A Windows Forms dialog class whose declarations here hold its working state and its control
' fields. Construction runs InitializeComponent, and Dispose releases the shared components
' container before handing off to the base Form. The public tmpFrm field is the only reference to
' another form, and callers can assign it directly. The remaining private fields are plain holders
' that start empty or zero.
Imports EpdWapUtil
Imports System.Math
Imports System.Windows.Forms


Partial Public Class SfrmWallDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for non-visual components tied to this form; it can stay Nothing, which is why
    ''' Dispose checks it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public and unset in this class, so it stays Nothing until some caller assigns an SfrmWallT
    ''' instance.
    ''' </summary>
    Public tmpFrm As SfrmWallT

    ''' <summary>
    ''' Starts as Nothing, as does WallDt below, so code reading either must handle the unset case.
    ''' </summary>
    Dim LoadType As String
    Dim WallDt As System.Data.DataTable
    ''' <summary>
    ''' Starts at 0 because Integer fields default to zero.
    ''' </summary>
    Dim nNo As Integer
    ''' <summary>
    ''' Unlike the other fields this list is created by its initializer, which runs before the
    ''' constructor body, so it exists even before InitializeComponent.
    ''' </summary>
    Dim nArray As New ArrayList

    ''' <summary>
    ''' Code that touches the control fields below must run after this InitializeComponent call,
    ''' because a field declared without New stays Nothing until something assigns it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, and other managed objects must
        ' not be touched then, so the container is released only on an explicit Dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base Form always gets to release its own resources.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Each WithEvents field links handlers declared with a Handles clause to whatever control is
    ''' assigned to it; assigning a new control moves those handlers from the old one to the new
    ''' one. Friend lets other code in the same assembly reach these controls.
    ''' </summary>
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtJL1 As System.Windows.Forms.TextBox
    Friend WithEvents txtJL2 As System.Windows.Forms.TextBox
    Friend WithEvents txtJD2 As System.Windows.Forms.TextBox
    Friend WithEvents txtJHo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtJLd2 As System.Windows.Forms.TextBox
    Friend WithEvents txtJD1 As System.Windows.Forms.TextBox
    Friend WithEvents txtJLd1 As System.Windows.Forms.TextBox
    Friend WithEvents txtJHo1 As System.Windows.Forms.TextBox
    Friend WithEvents txtJikuf2 As System.Windows.Forms.TextBox
    Friend WithEvents txtJikuCode2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtJikuName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtJiku2 As System.Windows.Forms.TextBox
    Friend WithEvents txtJikuSw2 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' The ComboBox fields, this one included, raise selection events only once a control instance
    ''' has been assigned.
    ''' </summary>
    Friend WithEvents cmbKabeRekka As System.Windows.Forms.ComboBox
    Friend WithEvents txtKo As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbKaikou As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtJikuf As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents grpKouhou1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpKouhou2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtKaikou As System.Windows.Forms.TextBox
    Friend WithEvents txtWakuWall1Sw As System.Windows.Forms.TextBox
    Friend WithEvents txtWakuWall2Sw As System.Windows.Forms.TextBox
    Friend WithEvents txtWakuJikuSw As System.Windows.Forms.TextBox
    Friend WithEvents txtWall1Sw As System.Windows.Forms.TextBox
    Friend WithEvents txtWall2Sw As System.Windows.Forms.TextBox
    Friend WithEvents txtJikuSw As System.Windows.Forms.TextBox
    Friend WithEvents txtDokabeSw As System.Windows.Forms.TextBox
    Friend WithEvents txtKiso As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtWakuJikuName As System.Windows.Forms.TextBox
    Friend WithEvents cmbKiso As System.Windows.Forms.ComboBox
    Friend WithEvents txtWakuWall2Name As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtWakuWall1Name As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grpCopy As System.Windows.Forms.GroupBox
    Friend WithEvents wCopy As System.Windows.Forms.Button
    Friend WithEvents cmbCopyWno As System.Windows.Forms.ComboBox
    Friend WithEvents txtWakuJikuCode As System.Windows.Forms.TextBox
    Friend WithEvents txtWlen As System.Windows.Forms.TextBox
    Friend WithEvents txtWakuWall2Code As System.Windows.Forms.TextBox
    Friend WithEvents cmbWname As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtWakuWall1Code As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Buttons such as this one start as Nothing like every other field here, so a Handles clause
    ''' on them has no effect until a control is assigned.
    ''' </summary>
    Friend WithEvents btnExec As System.Windows.Forms.Button
    Friend WithEvents txtWakuJiku As System.Windows.Forms.TextBox
    Friend WithEvents txtWakuWall2 As System.Windows.Forms.TextBox
    Friend WithEvents cmbSetsugo As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSetsugo As System.Windows.Forms.TextBox
    Friend WithEvents txtWx As System.Windows.Forms.TextBox
    Friend WithEvents txtWy As System.Windows.Forms.TextBox
    Friend WithEvents txtWakuWall1 As System.Windows.Forms.TextBox
    Friend WithEvents txtWall1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtJikuName As System.Windows.Forms.TextBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtWall2Name As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtWall2 As System.Windows.Forms.TextBox
    Friend WithEvents txtWall1Name As System.Windows.Forms.TextBox
    Friend WithEvents txtJikuCode As System.Windows.Forms.TextBox
    Friend WithEvents txtWall2Code As System.Windows.Forms.TextBox
    Friend WithEvents txtJiku As System.Windows.Forms.TextBox
    Friend WithEvents txtDokabe As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtDokabeCode As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtWall1Code As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Last control field; every field from Label26 down to this one is a Friend WithEvents field.
    ''' </summary>
    Friend WithEvents txtDokabeName As System.Windows.Forms.TextBox

End Class
