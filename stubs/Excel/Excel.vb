' Stand-in for Excel (Microsoft.Office.Interop.Excel), with only what the Report and
' Copolymerization plots use. It is not Excel.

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
    Public Property Visible As Boolean

    Public ReadOnly Property Workbooks As Workbooks
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public ReadOnly Property Worksheets As Worksheets
        Get
            Throw New NotImplementedException()
        End Get
    End Property
End Class

Public Class ApplicationClass
    Inherits Application
End Class

Public Class Workbooks
    Public Function Add() As Workbook
        Throw New NotImplementedException()
    End Function
End Class

Public Class Workbook
End Class

Public Class Worksheets
    Public Function Add() As Worksheet
        Throw New NotImplementedException()
    End Function
End Class

Public Class Worksheet
    Public ReadOnly Property Cells As Cells
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public ReadOnly Property Range(address As String) As Range
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public ReadOnly Property ChartObjects As ChartObjects
        Get
            Throw New NotImplementedException()
        End Get
    End Property
End Class

Public Class Cells
    Default Public Property Item(row As Integer, column As Integer) As Object
        Get
            Throw New NotImplementedException()
        End Get
        Set(value As Object)
            Throw New NotImplementedException()
        End Set
    End Property
End Class

Public Class Range
End Class

Public Class ChartObjects
    Public Function Add(left As Double, top As Double, width As Double, height As Double) As ChartObject
        Throw New NotImplementedException()
    End Function
End Class

Public Class ChartObject
    Public ReadOnly Property Chart As Chart
        Get
            Throw New NotImplementedException()
        End Get
    End Property
End Class

Public Class Chart
    Public Property ChartType As XlChartType
    Public Property HasLegend As Boolean

    Public Sub SetSourceData(source As Range, plotBy As XlRowCol)
        Throw New NotImplementedException()
    End Sub

    Public Function SeriesCollection(index As Integer) As Series
        Throw New NotImplementedException()
    End Function

    Public Function Axes(type As XlAxisType, group As XlAxisGroup) As Axis
        Throw New NotImplementedException()
    End Function
End Class

Public Class Series
    Public Property XValues As Range
    Public Property Name As String
End Class

Public Class Axis
    Public Property HasTitle As Boolean
    Public Property AxisTitle As AxisTitle
    Public Property MinimumScale As Double
    Public Property MaximumScale As Double
End Class

Public Class AxisTitle
    Public Property Text As String
End Class
