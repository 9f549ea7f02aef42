Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class SfrmReport
    Inherits System.Windows.Forms.Form

#Region " Windows Form デザイナーで生成されたコード "

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Friend field here can be read and written by any code in the same assembly through an
    ''' instance of this form, so renaming one can break code outside this class. Visual Basic wraps
    ''' each WithEvents field in a property. Assigning a new control to it moves any Handles-bound
    ''' handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents Label46 As System.Windows.Forms.Label
    ''' <summary>
    ''' Any Handles clause that names btnSave stops compiling if the field is renamed or its
    ''' WithEvents modifier is removed.
    ''' </summary>
    Friend WithEvents btnSave As System.Windows.Forms.Button
    ''' <summary>
    ''' The numbers in generic names such as Label114 and Label106 carry no order. The order of
    ''' these declarations doesn't set tab order or drawing order either, because WinForms takes
    ''' those from TabIndex and from the order in which controls are added to a Controls collection.
    ''' </summary>
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    ''' <summary>
    ''' A multi-line entry in a TextBox keeps the line breaks the user typed. Any code that writes
    ''' this text into a single-line field has to deal with them.
    ''' </summary>
    Friend WithEvents txtSonota As System.Windows.Forms.TextBox
    ''' <summary>
    ''' lblA1_ex and lblA1 pair with lblA2_ex and lblA2. The trailing 1 and 2 mark two parallel sets
    ''' that recur through most named labels below, so a change made for one index usually needs the
    ''' matching change for the other.
    ''' </summary>
    Friend WithEvents lblA1_ex As System.Windows.Forms.Label
    Friend WithEvents lblA1 As System.Windows.Forms.Label
    Friend WithEvents lblA2_ex As System.Windows.Forms.Label
    Friend WithEvents lblA2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Ayi and Axi labels form a two-by-two block, split by Y or X and by index 1 or 2. The
    ''' same four-way pattern repeats for Fs, Gr, Rs, rad, Sw and Qr, and the four fields of each
    ''' block have to be kept in step.
    ''' </summary>
    Friend WithEvents lblAyi1 As System.Windows.Forms.Label
    Friend WithEvents lblAxi1 As System.Windows.Forms.Label
    Friend WithEvents lblAyi2 As System.Windows.Forms.Label
    Friend WithEvents lblAxi2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The FsY and FsX fields differ by only a letter or two from the GrY, GrX, RsY and RsX fields
    ''' that follow. A mistyped prefix still compiles and quietly writes to a different label.
    ''' </summary>
    Friend WithEvents lblFsY1 As System.Windows.Forms.Label
    Friend WithEvents lblFsX1 As System.Windows.Forms.Label
    Friend WithEvents lblFsY2 As System.Windows.Forms.Label
    Friend WithEvents lblFsX2 As System.Windows.Forms.Label
    Friend WithEvents lblGrY1 As System.Windows.Forms.Label
    Friend WithEvents lblGrX1 As System.Windows.Forms.Label
    Friend WithEvents lblGrY2 As System.Windows.Forms.Label
    Friend WithEvents lblGrX2 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblRsY2 and lblRsX2 are declared before lblRsX1 and lblRsY1, with generic labels in between.
    ''' Field declaration order has no effect on behavior, so a block can be regrouped without
    ''' changing what the form does.
    ''' </summary>
    Friend WithEvents lblRsY2 As System.Windows.Forms.Label
    Friend WithEvents lblRsX2 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lblRsX1 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblRsY1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Visual Basic identifiers ignore case, so lblRadY1 in other code names this same lblradY1
    ''' field. A lookup by string through the Controls collection goes by each control's Name
    ''' property, which is a separate value from the field name.
    ''' </summary>
    Friend WithEvents lblradY1 As System.Windows.Forms.Label
    Friend WithEvents lblradX1 As System.Windows.Forms.Label
    Friend WithEvents lblradY2 As System.Windows.Forms.Label
    Friend WithEvents lblradX2 As System.Windows.Forms.Label
    Friend WithEvents lblSwY1 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblSwX1 As System.Windows.Forms.Label
    Friend WithEvents lblSwY2 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblSwX2 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Qr also appears in lblQr1 and lblQr2, in lblJQr1 and lblJQr2, and in the lblJQrx and lblJQry
    ''' block. These are all separate fields, so writing a value to one leaves the others unchanged.
    ''' </summary>
    Friend WithEvents lblQrY1 As System.Windows.Forms.Label
    Friend WithEvents lblQrX1 As System.Windows.Forms.Label
    Friend WithEvents lblQrY2 As System.Windows.Forms.Label
    Friend WithEvents lblQrX2 As System.Windows.Forms.Label
    Friend WithEvents lblKonStc As System.Windows.Forms.Label
    Friend WithEvents lblJQr2 As System.Windows.Forms.Label
    Friend WithEvents lblJQr1 As System.Windows.Forms.Label
    Friend WithEvents lblJibanB As System.Windows.Forms.Label
    Friend WithEvents lblCo As System.Windows.Forms.Label
    Friend WithEvents lblAi1 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblAi1 and lblAi2 are a pair without X or Y suffixes, unlike the four-way result sets around
    ''' them. A change to one usually needs the same change to the other.
    ''' </summary>
    Friend WithEvents lblAi2 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblZ and lblRt, like lblKonStc, lblJibanB and lblCo above, have no 1 or 2 suffix. Each one
    ''' stands alone rather than as one of a pair.
    ''' </summary>
    Friend WithEvents lblZ As System.Windows.Forms.Label
    Friend WithEvents lblRt As System.Windows.Forms.Label
    ''' <summary>
    ''' lblSijW2 is declared before lblSijW1. The pair still follows the same index 1 and 2
    ''' convention as the other sets.
    ''' </summary>
    Friend WithEvents lblSijW2 As System.Windows.Forms.Label
    Friend WithEvents lblSijW1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The long run of generic LabelNN fields gives no hint of what each label shows. Which one
    ''' holds which caption is decided where each control's properties are assigned, not by these
    ''' declarations.
    ''' </summary>
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblS1, lblQr1, lblKeijou1 and lblSt1 form a four-label set for index 1, matched by lblQr2,
    ''' lblKeijou2, lblS2 and lblSt2 below. Code that fills one set usually needs a parallel
    ''' statement for the other.
    ''' </summary>
    Friend WithEvents lblS1 As System.Windows.Forms.Label
    Friend WithEvents lblQr1 As System.Windows.Forms.Label
    Friend WithEvents lblKeijou1 As System.Windows.Forms.Label
    Friend WithEvents lblSt1 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents lblQr2 As System.Windows.Forms.Label
    Friend WithEvents lblKeijou2 As System.Windows.Forms.Label
    Friend WithEvents lblS2 As System.Windows.Forms.Label
    Friend WithEvents lblSt2 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblJiban is a different field from lblJibanB declared earlier. The two names differ only by
    ''' the trailing B.
    ''' </summary>
    Friend WithEvents lblJiban As System.Windows.Forms.Label
    ''' <summary>
    ''' Because names ignore case, lblTikei written in other code still resolves to this lbltikei
    ''' field.
    ''' </summary>
    Friend WithEvents lbltikei As System.Windows.Forms.Label
    ''' <summary>
    ''' Option Strict Off at the top of this file lets code in this file assign a number to a
    ''' label's Text through an implicit conversion that follows the current culture. For example, a
    ''' Double of 1.5 shows as 1,5 under a culture with a comma decimal separator. Each partial file
    ''' keeps its own Option Strict setting.
    ''' </summary>
    Friend WithEvents lblSnowVal As System.Windows.Forms.Label
    ''' <summary>
    ''' Same rule as btnSave: a Handles clause naming btnPreview depends on this exact field name
    ''' and on WithEvents.
    ''' </summary>
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents Label122 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Jt, JP, JPd and JQr blocks each hold four labels split by x or y and by index 1 or 2.
    ''' They use lowercase x and y, while the earlier blocks use uppercase. Since names ignore case,
    ''' lblJtX1 would reach this same field.
    ''' </summary>
    Friend WithEvents lblJtx1 As System.Windows.Forms.Label
    Friend WithEvents lblJty2 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents lblJtx2 As System.Windows.Forms.Label
    Friend WithEvents lblJty1 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblHyou01 to lblHyou04 use a two-digit, zero-padded suffix, and a name built as a string has
    ''' to pad the same way. For example, index 3 gives lblHyou03, and lblHyou3 is a different name.
    ''' </summary>
    Friend WithEvents lblHyou02 As System.Windows.Forms.Label
    Friend WithEvents lblHyou01 As System.Windows.Forms.Label
    Friend WithEvents lblHyou03 As System.Windows.Forms.Label
    Friend WithEvents lblHyou04 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblJud01 to lblJud04 follow the same two-digit scheme. They are declared in reverse order,
    ''' 04, 03, 02 and then 01, which has no effect on how they behave.
    ''' </summary>
    Friend WithEvents lblJud04 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents lblJud03 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblJPx2, lblJPy2, lblJPx1 and lblJPy1 differ from the lblJPdx and lblJPdy set below only by
    ''' the d. A dropped letter sends a value to the wrong block without any compile error.
    ''' </summary>
    Friend WithEvents lblJPx2 As System.Windows.Forms.Label
    Friend WithEvents lblJPy2 As System.Windows.Forms.Label
    Friend WithEvents lblJPx1 As System.Windows.Forms.Label
    Friend WithEvents lblJPy1 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lblJPdx1 As System.Windows.Forms.Label
    Friend WithEvents lblJPdy2 As System.Windows.Forms.Label
    Friend WithEvents lblJPdx2 As System.Windows.Forms.Label
    Friend WithEvents lblJPdy1 As System.Windows.Forms.Label
    Friend WithEvents lblJQrx1 As System.Windows.Forms.Label
    Friend WithEvents lblJQry2 As System.Windows.Forms.Label
    Friend WithEvents lblJQrx2 As System.Windows.Forms.Label
    Friend WithEvents lblJQry1 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents lblJud02 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents lblJud01 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblAllResult has no index or axis suffix, so it stands apart from the paired and four-way
    ''' blocks. Being Friend, it can be written from any class in the assembly that holds a
    ''' reference to this form.
    ''' </summary>
    Friend WithEvents lblAllResult As System.Windows.Forms.Label
    ''' <summary>
    ''' Label fields declared WithEvents with no Handles clause still compile and run; WithEvents
    ''' only matters once a handler names the field.
    ''' </summary>
    Friend WithEvents Label139 As System.Windows.Forms.Label
    '****** ベースファイルと共通 ******
    Public Hds01 As DataSet, Hdt01 As DataTable, Hds02 As DataSet, Hdt02 As DataTable
    ''' <summary>
    ''' At class level, Dim declares a Private field. Only this class can reach SrepoDat, across all
    ''' of its partial files, unlike the Public DataSet and DataTable fields above it.
    ''' </summary>
    Dim SrepoDat As SREPO_DAT
#End Region

End Class
