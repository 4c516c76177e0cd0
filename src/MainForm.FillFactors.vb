' Copies distribution factors for one span from the FRACTIONS2 sheet of the xlFrame workbook into
' the Factors block of the WS1 sheet in xlBook, rounding each value to three decimals with
' midpoints rounded away from zero. The span number is read from WS1 and the form's Side field
' chooses which row each table is read from. Four source tables, ExtULS, ExtFLS, IntULS and
' IntFLS, fill columns 0 to 3 of every Factors row.
Imports Microsoft.Office.Interop

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region "COMMAND BUTTONS"
#Region "GENERAL INPUT"

    ''' <summary>
    ''' Needs xlBook, xlFrame and Side to be set before it is called, and leaves the shared ws field
    ''' pointing at WS1.
    ''' </summary>
    Private Sub FillFactors()

        ws = xlBook.Worksheets("WS1")
        ' WS1 has to be unprotected before its cells can be written, and it is protected again at
        ' the end.
        ws.Unprotect("SHEET_PASSWORD")

        Dim I As Short
        Dim J As Short
        Dim xlSheet As Excel.Worksheet
        Dim Span As Short
        Dim Start As Short
        Dim Goal As Short

        xlSheet = xlFrame.Worksheets("FRACTIONS2")

        ' Span is 1-based, since Start below turns span 1 into source row offset 0.
        Span = ws.Range("Span").Value
        ' Each span takes three rows in the FRACTIONS2 tables, for example Span 2 gives Start 3,
        ' so its rows are at offsets 3, 4 and 5.
        Start = (Span - 1) * 3

        ' With Side "L", the Start+Goal reads use the span's first row, and any other value uses
        ' its third row; Span 2 gives row 3 or 5.
        If Side = "L" Then
            Goal = 0
        Else
            Goal = 2
        End If


        ' Clears the 4 by 4 block at Factors, rows 0 to 3 and columns 0 to 3, before the new
        ' values are written.
        For I = 0 To 3
            For J = 0 To 3
                ws.Range("Factors").Offset(I, J).Value = Nothing
            Next
        Next


        'Proper Factors for Pre-tensioned Girders

        '' EXTERIOR
        'ULS
        ws.Range("Factors").Offset(0, 0).Value = Math.Round(xlSheet.Range("ExtULS").Offset(Start + 1, 1).Value, 3, MidpointRounding.AwayFromZero)
        'ULS-Fl
        ws.Range("Factors").Offset(0, 1).Value = Math.Round(xlSheet.Range("ExtFLS").Offset(Start + 1, 1).Value, 3, MidpointRounding.AwayFromZero)

        ''INTERIOR
        'ULS
        ws.Range("Factors").Offset(0, 2).Value = Math.Round(xlSheet.Range("IntULS").Offset(Start + 1, 1).Value, 3, MidpointRounding.AwayFromZero)
        'ULS-Fl
        ws.Range("Factors").Offset(0, 3).Value = Math.Round(xlSheet.Range("IntFLS").Offset(Start + 1, 1).Value, 3, MidpointRounding.AwayFromZero)

        '' EXTERIOR
        'ULS
        ws.Range("Factors").Offset(1, 0).Value = Math.Round(xlSheet.Range("ExtULS").Offset(Start + Goal, 0).Value, 3, MidpointRounding.AwayFromZero)
        'ULS-Fl
        ws.Range("Factors").Offset(1, 1).Value = Math.Round(xlSheet.Range("ExtFLS").Offset(Start + Goal, 0).Value, 3, MidpointRounding.AwayFromZero)

        ''INTERIOR
        'ULS
        ws.Range("Factors").Offset(1, 2).Value = Math.Round(xlSheet.Range("IntULS").Offset(Start + Goal, 0).Value, 3, MidpointRounding.AwayFromZero)
        'ULS-Fl
        ws.Range("Factors").Offset(1, 3).Value = Math.Round(xlSheet.Range("IntFLS").Offset(Start + Goal, 0).Value, 3, MidpointRounding.AwayFromZero)


        '' EXTERIOR
        'ULS
        ws.Range("Factors").Offset(2, 0).Value = Math.Round(xlSheet.Range("ExtULS").Offset(Start + 1, 3).Value, 3, MidpointRounding.AwayFromZero)
        'ULS-Fl
        ws.Range("Factors").Offset(2, 1).Value = Math.Round(xlSheet.Range("ExtFLS").Offset(Start + 1, 3).Value, 3, MidpointRounding.AwayFromZero)

        ''INTERIOR
        'ULS
        ws.Range("Factors").Offset(2, 2).Value = Math.Round(xlSheet.Range("IntULS").Offset(Start + 1, 3).Value, 3, MidpointRounding.AwayFromZero)
        'ULS-Fl
        ws.Range("Factors").Offset(2, 3).Value = Math.Round(xlSheet.Range("IntFLS").Offset(Start + 1, 3).Value, 3, MidpointRounding.AwayFromZero)

        '' EXTERIOR
        'ULS
        ws.Range("Factors").Offset(3, 0).Value = Math.Round(xlSheet.Range("ExtULS").Offset(Start + Goal, 2).Value, 3, MidpointRounding.AwayFromZero)
        'ULS-Fl
        ws.Range("Factors").Offset(3, 1).Value = Math.Round(xlSheet.Range("ExtFLS").Offset(Start + Goal, 2).Value, 3, MidpointRounding.AwayFromZero)

        ''INTERIOR
        'ULS
        ws.Range("Factors").Offset(3, 2).Value = Math.Round(xlSheet.Range("IntULS").Offset(Start + Goal, 2).Value, 3, MidpointRounding.AwayFromZero)
        'ULS-Fl
        ws.Range("Factors").Offset(3, 3).Value = Math.Round(xlSheet.Range("IntFLS").Offset(Start + Goal, 2).Value, 3, MidpointRounding.AwayFromZero)

        '' EXTERIOR
        'ULS
        ws.Range("Factors").Offset(4, 0).Value = Math.Round(xlSheet.Range("ExtULS").Offset(Start + 1, 4).Value, 3, MidpointRounding.AwayFromZero)
        'ULS-Fl
        ws.Range("Factors").Offset(4, 1).Value = Math.Round(xlSheet.Range("ExtFLS").Offset(Start + 1, 4).Value, 3, MidpointRounding.AwayFromZero)

        ''INTERIOR
        'ULS
        ws.Range("Factors").Offset(4, 2).Value = Math.Round(xlSheet.Range("IntULS").Offset(Start + 1, 4).Value, 3, MidpointRounding.AwayFromZero)
        'ULS-Fl
        ws.Range("Factors").Offset(4, 3).Value = Math.Round(xlSheet.Range("IntFLS").Offset(Start + 1, 4).Value, 3, MidpointRounding.AwayFromZero)
        ' Protects WS1 again with the same password used above to unprotect it.
        ws.Protect("SHEET_PASSWORD")


    End Sub

#End Region
#End Region
End Class
