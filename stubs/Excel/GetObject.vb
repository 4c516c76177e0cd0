' STAND-IN for Visual Basic's GetObject(path), which binds through COM monikers that Mono does not
' have (error 429 here). Built into the program from stubs/: it gives back the Excel stand-in's
' workbook of that path, opening the file when it is not open yet. See README.md.
Module ExcelGetObject
    Public Function GetObject(PathName As String) As Object
        Return New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(PathName)
    End Function
End Module
