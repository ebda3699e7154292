' Stand-in for Excel's interop library (Microsoft.Office.Interop.Excel), a host program: the
' members that the spec sheets use, reading and writing real .xlsx files through ClosedXML.
' PrintPreview, a printer, does nothing.
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        ''' <summary>Measures text with ClosedXML's own font, not the system's, which its font library can't list under Mono.</summary>
        Shared Sub New()
            Dim library As System.Reflection.Assembly = GetType(XLWorkbook).Assembly
            LoadOptions.DefaultGraphicEngine = ClosedXML.Graphics.DefaultGraphicEngine.CreateOnlyWithFonts(
                library.GetManifestResourceStream("ClosedXML.Graphics.Fonts.CarlitoBare-Regular.ttf"), New IO.Stream() {})
        End Sub

        ''' <summary>Opens an existing workbook; a missing file throws, as Excel does.</summary>
        Public Function Open(ByVal fileName As String) As Workbook
            Return New Workbook(New XLWorkbook(fileName.Replace("\"c, IO.Path.DirectorySeparatorChar)))
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly Book As XLWorkbook

        Friend Sub New(ByVal book As XLWorkbook)
            Me.Book = book
        End Sub

        Public ReadOnly Property Worksheets(ByVal name As String) As Worksheet
            Get
                Return New Worksheet(Book.Worksheet(name))
            End Get
        End Property

        Public Sub SaveAs(ByVal fileName As String)
            Book.SaveAs(fileName.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Sub

        Public Sub Close()
            Book.Dispose()
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly Sheet As IXLWorksheet

        Friend Sub New(ByVal sheet As IXLWorksheet)
            Me.Sheet = sheet
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Sheet)
            End Get
        End Property

        Public Sub PrintPreview()
        End Sub
    End Class

    Public Class Range
        Private ReadOnly Sheet As IXLWorksheet

        Friend Sub New(ByVal sheet As IXLWorksheet)
            Me.Sheet = sheet
        End Sub

        Default Public Property Item(ByVal row As Integer, ByVal column As Integer) As Object
            Get
                Return Sheet.Cell(row, column).Value.ToString()
            End Get
            Set(ByVal value As Object)
                Sheet.Cell(row, column).Value = XLCellValue.FromObject(value)
            End Set
        End Property
    End Class

End Namespace
