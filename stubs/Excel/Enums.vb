' Stand-in for Microsoft.Office.Interop.Excel (enumerations the program uses; values as Excel's).
Public Enum XlLineStyle
    xlContinuous = 1
    xlDash = -4115
    xlDot = -4118
    xlDouble = -4119
    xlLineStyleNone = -4142
End Enum

Public Enum XlFileFormat
    xlWorkbookNormal = -4143
    xlExcel8 = 56
    xlOpenXMLWorkbook = 51
End Enum

Public Enum XlSaveAsAccessMode
    xlNoChange = 1
    xlShared = 2
    xlExclusive = 3
End Enum

Public Enum XlAxisType
    xlCategory = 1
    xlValue = 2
    xlSeriesAxis = 3
End Enum

Public Enum XlAxisGroup
    xlPrimary = 1
    xlSecondary = 2
End Enum

Public Enum XlChartType
    xlLine = 4
    xlPie = 5
    xlColumnClustered = 51
    xlColumnStacked = 52
    xlColumnStacked100 = 53
    xl3DColumnClustered = 54
    xl3DColumnStacked = 55
    xl3DColumnStacked100 = 56
    xl3DPie = -4102
End Enum

Public Enum XlFixedFormatType
    xlTypePDF = 0
    xlTypeXPS = 1
End Enum
