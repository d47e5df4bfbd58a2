' Stand-in for Microsoft Excel's interop assembly (Microsoft.Office.Interop.Excel).
' Excel is a host program that can't be had here. This assembly, copied beside the exe, answers the
' early-bound uses (New Excel.Application, the Xl… enums) and CreateObject("Excel.Application")
' (the ProgId below). It has only the members the program's Excel export handlers call.
' What the handlers write (values, number formats, colours, font sizes, column widths, borders,
' the picture, the page setup) goes into a workbook kept with EPPlus. When the program makes Excel
' Visible (Excel would show the sheet), the workbook is saved as export/Export_Excel.xlsx in the
' program's folder.
Imports System.IO
Imports System.Runtime.InteropServices
Imports OfficeOpenXml
Imports OfficeOpenXml.Style

Public Enum XlBordersIndex
    xlEdgeLeft = 7
    xlEdgeTop = 8
    xlEdgeBottom = 9
    xlEdgeRight = 10
    xlInsideVertical = 11
    xlInsideHorizontal = 12
End Enum

Public Enum XlLineStyle
    xlContinuous = 1
End Enum

Public Enum XlBorderWeight
    xlThin = 2
End Enum

Public Enum XlPageOrientation
    xlLandscape = 2
End Enum

<ComVisible(True), ProgId("Excel.Application")>
Public Class Application
    Public ReadOnly Property Workbooks As New Workbooks

    Private _visible As Boolean
    Public Property Visible As Boolean
        Get
            Return _visible
        End Get
        Set(value As Boolean)
            _visible = value
            If value Then Workbooks.Afficher()
        End Set
    End Property

    Public Property DisplayAlerts As Boolean

    Public Function InchesToPoints(Inches As Double) As Double
        Return Inches * 72
    End Function

    Public Sub Quit()
    End Sub
End Class

Public Class Workbooks
    Private ReadOnly _classeurs As New List(Of Workbook)

    Public Function Add(Optional Template As Object = Nothing) As Workbook
        Dim classeur As New Workbook
        _classeurs.Add(classeur)
        Return classeur
    End Function

    ' Excel shows the workbook; here the last one added is saved in the program's folder.
    Friend Sub Afficher()
        If _classeurs.Count = 0 Then Return
        Dim dossier As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "export")
        Directory.CreateDirectory(dossier)
        _classeurs(_classeurs.Count - 1).Paquet.SaveAs(New FileInfo(Path.Combine(dossier, "Export_Excel.xlsx")))
    End Sub
End Class

Public Class Workbook
    Friend ReadOnly Paquet As New ExcelPackage
    Public ReadOnly Property Worksheets As Sheets

    Friend Sub New()
        Paquet.Workbook.Worksheets.Add("Feuil1")
        Worksheets = New Sheets(Paquet.Workbook)
    End Sub
End Class

Public Class Sheets
    Private ReadOnly _classeur As ExcelWorkbook

    Friend Sub New(classeur As ExcelWorkbook)
        _classeur = classeur
    End Sub

    Default Public ReadOnly Property Item(Index As Object) As Worksheet
        Get
            Return New Worksheet(_classeur.Worksheets(CInt(Index)))
        End Get
    End Property
End Class

Public Class Worksheet
    Private ReadOnly _feuille As ExcelWorksheet

    Friend Sub New(feuille As ExcelWorksheet)
        _feuille = feuille
    End Sub

    Public ReadOnly Property Cells As Range
        Get
            Return New Range(_feuille.Cells)
        End Get
    End Property

    Public ReadOnly Property Columns(Index As Object) As Range
        Get
            Return New Range(_feuille.Cells(CStr(Index)))
        End Get
    End Property

    ' Excel refuses an address such as "A3:" (error 0x800A03EC).
    Public ReadOnly Property Range(Cell1 As Object) As Range
        Get
            If Not ExcelCellBase.IsValidAddress(CStr(Cell1)) Then Throw New COMException("Exception de HRESULT : 0x800A03EC", &H800A03EC)
            Return New Range(_feuille.Cells(CStr(Cell1)))
        End Get
    End Property

    Public ReadOnly Property Shapes As Shapes
        Get
            Return New Shapes(_feuille)
        End Get
    End Property

    Public ReadOnly Property PageSetup As PageSetup
        Get
            Return New PageSetup(_feuille)
        End Get
    End Property
End Class

Public Class Range
    Private ReadOnly _plage As ExcelRange

    Friend Sub New(plage As ExcelRange)
        _plage = plage
    End Sub

    ' Cells(r, c) gives the cell; Cells(r, c) = x writes its value, as Excel's default member does.
    Default Public Property Item(RowIndex As Object, ColumnIndex As Object) As Object
        Get
            Return New Range(_plage.Worksheet.Cells(_plage.Start.Row + CInt(RowIndex) - 1, _plage.Start.Column + CInt(ColumnIndex) - 1))
        End Get
        Set(value As Object)
            CType(Item(RowIndex, ColumnIndex), Range).Value = value
        End Set
    End Property

    Public Property Value As Object
        Get
            Return _plage.Value
        End Get
        Set(value As Object)
            ' Excel shows a date it receives in the short date format (built-in format 14).
            If TypeOf value Is Date AndAlso _plage.Style.Numberformat.NumFmtID = 0 Then _plage.Style.Numberformat.Format = "mm-dd-yy"
            _plage.Value = value
        End Set
    End Property

    Public WriteOnly Property NumberFormat As String
        Set(value As String)
            _plage.Style.Numberformat.Format = value
        End Set
    End Property

    Public ReadOnly Property Font As Font
        Get
            Return New Font(_plage)
        End Get
    End Property

    Public ReadOnly Property Interior As Interior
        Get
            Return New Interior(_plage)
        End Get
    End Property

    Public ReadOnly Property Borders As Borders
        Get
            Return New Borders(_plage)
        End Get
    End Property

    Public WriteOnly Property ColumnWidth As Double
        Set(value As Double)
            For colonne As Integer = _plage.Start.Column To _plage.End.Column
                _plage.Worksheet.Column(colonne).Width = value
            Next
        End Set
    End Property

    ' Distance in points from the top of the sheet to the top of the range.
    Public ReadOnly Property Top As Double
        Get
            Dim haut As Double = 0
            For ligne As Integer = 1 To _plage.Start.Row - 1
                haut += _plage.Worksheet.Row(ligne).Height
            Next
            Return haut
        End Get
    End Property
End Class

' Excel's colours are OLE colours (ColorTranslator.ToOle).
Public Class Font
    Private ReadOnly _plage As ExcelRange

    Friend Sub New(plage As ExcelRange)
        _plage = plage
    End Sub

    Public WriteOnly Property Color As Integer
        Set(value As Integer)
            _plage.Style.Font.Color.SetColor(System.Drawing.ColorTranslator.FromOle(value))
        End Set
    End Property

    Public WriteOnly Property Size As Single
        Set(value As Single)
            _plage.Style.Font.Size = value
        End Set
    End Property
End Class

Public Class Interior
    Private ReadOnly _plage As ExcelRange

    Friend Sub New(plage As ExcelRange)
        _plage = plage
    End Sub

    Public WriteOnly Property Color As Integer
        Set(value As Integer)
            _plage.Style.Fill.PatternType = ExcelFillStyle.Solid
            _plage.Style.Fill.BackgroundColor.SetColor(System.Drawing.ColorTranslator.FromOle(value))
        End Set
    End Property
End Class

Public Class Borders
    Private ReadOnly _plage As ExcelRange

    Friend Sub New(plage As ExcelRange)
        _plage = plage
    End Sub

    Default Public ReadOnly Property Item(Index As XlBordersIndex) As Border
        Get
            Return New Border(_plage, Index)
        End Get
    End Property
End Class

Public Class Border
    Private ReadOnly _plage As ExcelRange
    Private ReadOnly _cote As XlBordersIndex

    Friend Sub New(plage As ExcelRange, cote As XlBordersIndex)
        _plage = plage
        _cote = cote
    End Sub

    Public Property ColorIndex As Object
    Public Property TintAndShade As Object
    Public Property Weight As XlBorderWeight = XlBorderWeight.xlThin

    ' A continuous line is drawn thin, Excel's weight by default and the one the program sets.
    Public WriteOnly Property LineStyle As XlLineStyle
        Set(value As XlLineStyle)
            Dim trait As ExcelBorderStyle = If(value = XlLineStyle.xlContinuous, ExcelBorderStyle.Thin, ExcelBorderStyle.None)
            Dim d As ExcelCellAddress = _plage.Start
            Dim f As ExcelCellAddress = _plage.End
            Dim cellules As ExcelRange = _plage.Worksheet.Cells
            Select Case _cote
                Case XlBordersIndex.xlEdgeLeft : cellules(d.Row, d.Column, f.Row, d.Column).Style.Border.Left.Style = trait
                Case XlBordersIndex.xlEdgeTop : cellules(d.Row, d.Column, d.Row, f.Column).Style.Border.Top.Style = trait
                Case XlBordersIndex.xlEdgeBottom : cellules(f.Row, d.Column, f.Row, f.Column).Style.Border.Bottom.Style = trait
                Case XlBordersIndex.xlEdgeRight : cellules(d.Row, f.Column, f.Row, f.Column).Style.Border.Right.Style = trait
                Case XlBordersIndex.xlInsideVertical : If f.Column > d.Column Then cellules(d.Row, d.Column, f.Row, f.Column - 1).Style.Border.Right.Style = trait
                Case XlBordersIndex.xlInsideHorizontal : If f.Row > d.Row Then cellules(d.Row, d.Column, f.Row - 1, f.Column).Style.Border.Bottom.Style = trait
            End Select
        End Set
    End Property
End Class

Public Class Shapes
    Private ReadOnly _feuille As ExcelWorksheet

    Friend Sub New(feuille As ExcelWorksheet)
        _feuille = feuille
    End Sub

    ' Excel places the picture in points, EPPlus in pixels (96 a inch, 72 points). EPPlus first
    ' sizes the picture from the file's resolution, which libgdiplus reads as 0 in some JPEGs
    ' (a JFIF with an aspect ratio only): the resolution is set to 96 before.
    Public Function AddPicture(Filename As String, LinkToFile As Object, SaveWithDocument As Object, Left As Single, Top As Single, Width As Single, Height As Single) As Object
        Using fichier As New System.Drawing.Bitmap(Filename)
            fichier.SetResolution(96, 96)
            Dim image = _feuille.Drawings.AddPicture("Image " & (_feuille.Drawings.Count + 1), fichier)
            image.SetPosition(CInt(Top * 96 / 72), CInt(Left * 96 / 72))
            image.SetSize(CInt(Width * 96 / 72), CInt(Height * 96 / 72))
            Return image
        End Using
    End Function
End Class

' Excel's margins are in points, EPPlus's in inches.
Public Class PageSetup
    Private ReadOnly _feuille As ExcelWorksheet

    Friend Sub New(feuille As ExcelWorksheet)
        _feuille = feuille
    End Sub

    Public WriteOnly Property Orientation As XlPageOrientation
        Set(value As XlPageOrientation)
            _feuille.PrinterSettings.Orientation = If(value = XlPageOrientation.xlLandscape, eOrientation.Landscape, eOrientation.Portrait)
        End Set
    End Property

    Public WriteOnly Property LeftMargin As Double
        Set(value As Double)
            _feuille.PrinterSettings.LeftMargin = CDec(value / 72)
        End Set
    End Property

    Public WriteOnly Property RightMargin As Double
        Set(value As Double)
            _feuille.PrinterSettings.RightMargin = CDec(value / 72)
        End Set
    End Property

    Public WriteOnly Property TopMargin As Double
        Set(value As Double)
            _feuille.PrinterSettings.TopMargin = CDec(value / 72)
        End Set
    End Property

    Public WriteOnly Property BottomMargin As Double
        Set(value As Double)
            _feuille.PrinterSettings.BottomMargin = CDec(value / 72)
        End Set
    End Property

    Public WriteOnly Property HeaderMargin As Double
        Set(value As Double)
            _feuille.PrinterSettings.HeaderMargin = CDec(value / 72)
        End Set
    End Property

    Public WriteOnly Property FooterMargin As Double
        Set(value As Double)
            _feuille.PrinterSettings.FooterMargin = CDec(value / 72)
        End Set
    End Property

    Public WriteOnly Property LeftFooter As String
        Set(value As String)
            _feuille.HeaderFooter.OddFooter.LeftAlignedText = value
        End Set
    End Property

    Public WriteOnly Property CenterFooter As String
        Set(value As String)
            _feuille.HeaderFooter.OddFooter.CenteredText = value
        End Set
    End Property

    Public WriteOnly Property RightFooter As String
        Set(value As String)
            _feuille.HeaderFooter.OddFooter.RightAlignedText = value
        End Set
    End Property
End Class
