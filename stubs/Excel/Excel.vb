' Stand-in for Excel's interop (Microsoft.Office.Interop.Excel): Excel is a host program and there is
' no COM here. It keeps, under the interop's own names, only what the program calls: the cells the code
' writes, which SaveAs and ExportAsFixedFormat write as plain text rows (tab between cells) to the path
' given. Formatting (fonts, colours, borders, widths, merges, orientation) is taken and ignored.
Imports System.IO

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlLineStyle
        xlContinuous = 1
    End Enum
    Public Enum XlFileFormat
        xlOpenXMLWorkbook = 51
    End Enum
    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
    End Enum
    Public Enum XlSaveConflictResolution
        xlLocalSessionChanges = 2
    End Enum
    Public Enum XlPageOrientation
        xlLandscape = 2
    End Enum
    Public Enum XlFixedFormatType
        xlTypePDF = 0
    End Enum

    Public Class Application
        Public Property SheetsInNewWorkbook As Integer = 1
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Workbooks As New Workbooks(Me)

        ''' <summary>
        ''' Does nothing in this stub, unlike Excel, where Quit closes the Excel application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _app As Application
        Friend Sub New(ByVal app As Application)
            _app = app
        End Sub

        Public Function Add() As Workbook
            Return New Workbook(_app.SheetsInNewWorkbook)
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New Sheets

        Friend Sub New(ByVal count As Integer)
            For i As Integer = 1 To Math.Max(1, count)
                Worksheets.Items.Add(New Worksheet With {.Name = "Hoja" & i})
            Next
        End Sub

        Public Sub SaveAs(ByVal Filename As Object, Optional ByVal FileFormat As Object = Nothing, Optional ByVal Password As Object = Nothing,
                          Optional ByVal WriteResPassword As Object = Nothing, Optional ByVal ReadOnlyRecommended As Object = Nothing,
                          Optional ByVal CreateBackup As Object = Nothing, Optional ByVal AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange,
                          Optional ByVal ConflictResolution As Object = Nothing)
            Using w As New StreamWriter(CStr(Filename))
                For Each sheet As Worksheet In Worksheets.Items
                    sheet.Write(w)
                Next
            End Using
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly Items As New List(Of Worksheet)

        ''' <summary>
        ''' Takes only a 1-based number in this stub, so a sheet name fails the CInt conversion;
        ''' Excel also finds a sheet by its name.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Object) As Worksheet
            Get
                Return Items(CInt(index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Public Property Name As String
        Public ReadOnly Property PageSetup As New PageSetup
        Friend ReadOnly Values As New Dictionary(Of Long, Object)

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        ''' <summary>
        ''' Ignores Cell1 and Cell2 in this stub, so the range covers the whole sheet and its Item
        ''' counts from the sheet's first cell. In Excel, a range's Item counts from that range's
        ''' top-left cell.
        ''' </summary>
        Public Function Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Return New Range(Me)
        End Function

        Public Sub ExportAsFixedFormat(ByVal Type As XlFixedFormatType, Optional ByVal Filename As Object = Nothing)
            Using w As New StreamWriter(CStr(Filename))
                Write(w)
            End Using
        End Sub

        Friend Sub Write(ByVal w As TextWriter)
            If Values.Count = 0 Then Return
            Dim filas As Integer = CInt(Values.Keys.Max() \ 100000)
            Dim columnas As Integer = CInt(Values.Keys.Max(Function(k) k Mod 100000))
            For r As Integer = 1 To filas
                Dim celdas As New List(Of String)
                For c As Integer = 1 To columnas
                    Dim v As Object = Nothing
                    Values.TryGetValue(r * 100000L + c, v)
                    celdas.Add(If(v Is Nothing OrElse IsDBNull(v), "", v.ToString()))
                Next
                w.WriteLine(String.Join(vbTab, celdas))
            Next
        End Sub
    End Class

    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Public ReadOnly Property Font As New Font
        Public ReadOnly Property Interior As New Interior
        Public ReadOnly Property Borders As New Borders

        Friend Sub New(ByVal sheet As Worksheet)
            _sheet = sheet
        End Sub

        ''' <summary>The cell at (row, column), both counted from 1: reading gives its value, writing sets it.</summary>
        Default Public Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Dim v As Object = Nothing
                _sheet.Values.TryGetValue(CLng(RowIndex) * 100000L + CLng(ColumnIndex), v)
                Return v
            End Get
            Set(ByVal value As Object)
                _sheet.Values(CLng(RowIndex) * 100000L + CLng(ColumnIndex)) = value
            End Set
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return Me
            End Get
        End Property

        Public Function AutoFit() As Object
            Return Nothing
        End Function

        Public Sub Merge()
        End Sub
    End Class

    Public Class Font
        Public Property Bold As Object
    End Class

    Public Class Interior
        Public Property Color As Object
    End Class

    Public Class Borders
        Public Property LineStyle As Object
    End Class

    Public Class PageSetup
        Public Property Orientation As XlPageOrientation
    End Class

End Namespace
