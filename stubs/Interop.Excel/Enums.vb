' Stands in for Microsoft Excel's interop assembly (Microsoft.Office.Interop.Excel, Microsoft.Office.Core): the enum values the program uses.
Namespace Microsoft.Office.Interop.Excel
    ''' <summary>
    ''' Each enum here holds only a few of the real members, with the same values as Excel and
    ''' Office.
    ''' </summary>
    Public Enum XlFileFormat
        xlWorkbookNormal = -4143
    End Enum
    Public Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignLeft = -4131
        xlHAlignRight = -4152
    End Enum
    Public Enum XlVAlign
        xlVAlignBottom = -4107
        xlVAlignCenter = -4108
    End Enum
    Public Enum XlUnderlineStyle
        xlUnderlineStyleSingle = 2
    End Enum
    Public Enum XlPasteType
        xlPasteAll = -4104
    End Enum
    Public Enum XlPasteSpecialOperation
        xlPasteSpecialOperationNone = -4142
    End Enum
End Namespace

Namespace Microsoft.Office.Core
    Public Enum MsoAutoShapeType
        msoShapeRectangle = 1
        msoShapeOval = 9
    End Enum
    Public Enum MsoTextOrientation
        msoTextOrientationHorizontal = 1
        msoTextOrientationUpward = 2
    End Enum
    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
    End Enum
    Public Enum MsoLineDashStyle
        msoLineSolid = 1
        msoLineSquareDot = 2
        msoLineLongDashDot = 8
    End Enum
    Public Enum MsoLineStyle
        msoLineSingle = 1
        msoLineThinThin = 2
    End Enum
End Namespace
