' Stand-in for Excel (Microsoft.Office.Interop.Excel), with only what the Report and
' Copolymerization plots use. It is not Excel: it keeps the workbook in memory and shows what
' Excel would show by printing a line to standard output for each change, namely every cell
' written, and each chart's type, series (name and (x, y) points read from the cells), and axis
' titles and scales.

Imports System.Globalization

Public Enum XlRowCol
    xlColumns
End Enum

Public Enum XlChartType
    xlXYScatterLines
    xlXYScatterLinesNoMarkers
End Enum

Public Enum XlAxisType
    xlCategory
    xlValue
End Enum

Public Enum XlAxisGroup
    xlPrimary
End Enum

Public Class Application
    ''' <summary>
    ''' Setting Visible here only stores the value; in Excel it shows or hides the application
    ''' window.
    ''' </summary>
    Public Property Visible As Boolean
    Public ReadOnly Property Workbooks As New Workbooks

    ''' <summary>The sheets of the workbook made last.</summary>
    Public ReadOnly Property Worksheets As Worksheets
        Get
            Return Workbooks.Active.Worksheets
        End Get
    End Property
End Class

Public Class ApplicationClass
    Inherits Application
End Class

Public Class Workbooks
    Friend Property Active As Workbook

    Public Function Add() As Workbook
        Active = New Workbook()
        Return Active
    End Function
End Class

Public Class Workbook
    Public ReadOnly Property Worksheets As New Worksheets
End Class

Public Class Worksheets
    Private count As Integer

    ''' <summary>
    ''' A workbook made in Excel already holds at least one sheet, so Add there gives a later Sheet
    ''' name and puts the new sheet in the collection. Here the first Add is named Sheet1, and only
    ''' the caller keeps the sheet.
    ''' </summary>
    Public Function Add() As Worksheet
        count += 1
        Return New Worksheet("Sheet" & count)
    End Function
End Class

Public Class Worksheet
    Public ReadOnly Property Name As String
    Public ReadOnly Property Cells As Cells
    Public ReadOnly Property ChartObjects As ChartObjects

    Friend Sub New(name As String)
        Me.Name = name
        Cells = New Cells(Me)
        ChartObjects = New ChartObjects(Me)
    End Sub

    ''' <summary>A block of cells named in A1 style, such as "B2:B11".</summary>
    Public ReadOnly Property Range(address As String) As Range
        Get
            ' Only plain A1 addresses, alone or as one colon-separated pair, are read here. Excel
            ' also takes forms such as $A$1, which make Integer.Parse throw in this stub.
            Dim corners = address.Split(":"c).Select(AddressOf ParseCell).ToList()
            Return New Range(Me, corners.First().Item1, corners.First().Item2, corners.Last().Item1, corners.Last().Item2)
        End Get
    End Property

    Private Shared Function ParseCell(cell As String) As Tuple(Of Integer, Integer)
        Dim column As Integer = 0
        Dim i As Integer = 0
        While Char.IsLetter(cell(i))
            column = column * 26 + (AscW(Char.ToUpperInvariant(cell(i))) - AscW("A"c) + 1)
            i += 1
        End While
        Return Tuple.Create(Integer.Parse(cell.Substring(i), CultureInfo.InvariantCulture), column)
    End Function

    Friend Shared Function Address(row As Integer, column As Integer) As String
        Dim letters As String = ""
        While column > 0
            letters = ChrW(AscW("A"c) + (column - 1) Mod 26) & letters
            column = (column - 1) \ 26
        End While
        Return letters & row
    End Function

    Friend Shared Function Show(value As Object) As String
        Return Convert.ToString(value, CultureInfo.InvariantCulture)
    End Function
End Class

Public Class Cells
    Private ReadOnly sheet As Worksheet
    Private ReadOnly values As New Dictionary(Of Tuple(Of Integer, Integer), Object)

    Friend Sub New(sheet As Worksheet)
        Me.sheet = sheet
    End Sub

    ''' <summary>
    ''' Cells(row, column) here gets and sets the bare value, whereas Excel returns a Range for the
    ''' cell whose Value holds it. Each set here prints one line.
    ''' </summary>
    Default Public Property Item(row As Integer, column As Integer) As Object
        Get
            Dim value As Object = Nothing
            values.TryGetValue(Tuple.Create(row, column), value)
            Return value
        End Get
        Set(value As Object)
            values(Tuple.Create(row, column)) = value
            Console.WriteLine("{0}!{1} = {2}", sheet.Name, Worksheet.Address(row, column), Worksheet.Show(value))
        End Set
    End Property
End Class

Public Class Range
    Friend ReadOnly Sheet As Worksheet
    Friend ReadOnly FirstRow, FirstColumn, LastRow, LastColumn As Integer

    Friend Sub New(sheet As Worksheet, firstRow As Integer, firstColumn As Integer, lastRow As Integer, lastColumn As Integer)
        Me.Sheet = sheet
        Me.FirstRow = firstRow
        Me.FirstColumn = firstColumn
        Me.LastRow = lastRow
        Me.LastColumn = lastColumn
    End Sub

    Friend Function Column(index As Integer) As Range
        Return New Range(Sheet, FirstRow, FirstColumn + index, LastRow, FirstColumn + index)
    End Function

    ''' <summary>The values of the cells, row by row.</summary>
    Friend Function Values() As List(Of Object)
        Dim result As New List(Of Object)
        For row As Integer = FirstRow To LastRow
            For col As Integer = FirstColumn To LastColumn
                result.Add(Sheet.Cells(row, col))
            Next
        Next
        Return result
    End Function
End Class

Public Class ChartObjects
    Private ReadOnly sheet As Worksheet
    Private count As Integer

    Friend Sub New(sheet As Worksheet)
        Me.sheet = sheet
    End Sub

    Public Function Add(left As Double, top As Double, width As Double, height As Double) As ChartObject
        count += 1
        Dim name As String = sheet.Name & " Chart " & count
        Console.WriteLine("{0} at ({1}, {2}), {3} x {4}", name, left, top, width, height)
        Return New ChartObject(New Chart(name))
    End Function
End Class

Public Class ChartObject
    Public ReadOnly Property Chart As Chart

    Friend Sub New(chart As Chart)
        Me.Chart = chart
    End Sub
End Class

Public Class Chart
    Friend ReadOnly Name As String
    Private ReadOnly series As New List(Of Series)
    Private ReadOnly valueAxis, categoryAxis As Axis
    Private type As XlChartType

    Public Property HasLegend As Boolean

    Friend Sub New(name As String)
        Me.Name = name
        valueAxis = New Axis(name & " value axis")
        categoryAxis = New Axis(name & " category axis")
    End Sub

    Public Property ChartType As XlChartType
        Get
            Return type
        End Get
        Set(value As XlChartType)
            type = value
            Console.WriteLine("{0} type: {1}", Name, value)
        End Set
    End Property

    ''' <summary>
    ''' One series per column. Where the block has more than one column, its first column holds
    ''' the x values that the other columns share.
    ''' </summary>
    Public Sub SetSourceData(source As Range, plotBy As XlRowCol)
        series.Clear()
        Dim columns As Integer = source.LastColumn - source.FirstColumn + 1
        Dim xValues As Range = If(columns > 1, source.Column(0), Nothing)
        For i As Integer = If(columns > 1, 1, 0) To columns - 1
            series.Add(New Series(Me, series.Count + 1, source.Column(i), xValues))
        Next
        series.ForEach(Sub(s) s.Print())
    End Sub

    Public Function SeriesCollection(index As Integer) As Series
        Return series(index - 1)
    End Function

    Public Function Axes(type As XlAxisType, group As XlAxisGroup) As Axis
        Return If(type = XlAxisType.xlValue, valueAxis, categoryAxis)
    End Function
End Class

Public Class Series
    Private ReadOnly chart As Chart
    Private ReadOnly index As Integer
    Private ReadOnly values As Range
    Private x As Range
    Private title As String

    Friend Sub New(chart As Chart, index As Integer, values As Range, xValues As Range)
        Me.chart = chart
        Me.index = index
        Me.values = values
        x = xValues
        title = "Series" & index
    End Sub

    Public Property XValues As Range
        Get
            Return x
        End Get
        Set(value As Range)
            x = value
            Print()
        End Set
    End Property

    Public Property Name As String
        Get
            Return title
        End Get
        Set(value As String)
            title = value
            Print()
        End Set
    End Property

    ''' <summary>
    ''' Prints the name and the points. Without x values the points are numbered from 1; a point
    ''' whose x or y cell is empty is left out.
    ''' </summary>
    Friend Sub Print()
        Dim ys = values.Values()
        Dim xs = If(x Is Nothing, Enumerable.Range(1, ys.Count).Cast(Of Object)().ToList(), x.Values())
        Dim points = Enumerable.Range(0, Math.Min(xs.Count, ys.Count)) _
            .Where(Function(i) Not IsEmpty(xs(i)) AndAlso Not IsEmpty(ys(i))) _
            .Select(Function(i) "(" & Worksheet.Show(xs(i)) & ", " & Worksheet.Show(ys(i)) & ")")
        Console.WriteLine("{0} series {1} ""{2}"": {3}", chart.Name, index, title, String.Join(" ", points))
    End Sub

    Private Shared Function IsEmpty(value As Object) As Boolean
        Return value Is Nothing OrElse Worksheet.Show(value) = ""
    End Function
End Class

Public Class Axis
    Private ReadOnly name As String
    Private minimum, maximum As Double

    Public Property HasTitle As Boolean
    Public ReadOnly Property AxisTitle As AxisTitle

    Friend Sub New(name As String)
        Me.name = name
        AxisTitle = New AxisTitle(name)
    End Sub

    Public Property MinimumScale As Double
        Get
            Return minimum
        End Get
        Set(value As Double)
            minimum = value
            Console.WriteLine("{0} minimum: {1}", name, Worksheet.Show(value))
        End Set
    End Property

    Public Property MaximumScale As Double
        Get
            Return maximum
        End Get
        Set(value As Double)
            maximum = value
            Console.WriteLine("{0} maximum: {1}", name, Worksheet.Show(value))
        End Set
    End Property
End Class

Public Class AxisTitle
    Private ReadOnly axisName As String
    Private caption As String

    Friend Sub New(axisName As String)
        Me.axisName = axisName
    End Sub

    Public Property Text As String
        Get
            Return caption
        End Get
        Set(value As String)
            caption = value
            Console.WriteLine("{0} title: {1}", axisName, value)
        End Set
    End Property
End Class
