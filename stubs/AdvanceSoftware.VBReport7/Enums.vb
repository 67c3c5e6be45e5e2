' Stand-in for the enums of AdvanceSoftware VB-Report 7, written for this project from its
' callers: only the members the code uses.

''' <summary>Horizontal alignment of a report cell (Cell(...).Attr.HorizontalAlignment).</summary>
Public Enum HorizontalAlignment
    LeftHJustify
    RightHJustify
End Enum

''' <summary>The file kind that the viewer offers first when the user saves.</summary>
Public Enum SaveKind
    Doc
    Xls
    Pdf
End Enum

''' <summary>Set by the viewer's designer; only held.</summary>
Public Enum ReleaseExcelTask
    Release
End Enum

''' <summary>Workbook format of ViewerControl.SaveAs.</summary>
Public Enum xlsxVersion
    xlsx2007
End Enum
