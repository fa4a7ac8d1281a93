' Sustituto (stand-in) de la interop de Excel: las enumeraciones Xl* que usa el codigo.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlSheetVisibility
        xlSheetVisible = -1
        xlSheetHidden = 0
        xlSheetVeryHidden = 2
    End Enum

    Public Enum XlLineStyle
        xlContinuous = 1
        xlLineStyleNone = -4142
    End Enum

    Public Enum XlColumnDataType
        xlGeneralFormat = 1
        xlTextFormat = 2
    End Enum

    Public Enum XlTextQualifier
        xlTextQualifierDoubleQuote = 1
        xlTextQualifierNone = -4142
        xlTextQualifierSingleQuote = 2
    End Enum

    Public Enum XlRangeAutoFormat
        xlRangeAutoFormatReport6 = 26
    End Enum

    Public Enum XlFileFormat
        xlWorkbookNormal = -4143
    End Enum

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
    End Enum

End Namespace
