Option Strict Off
Option Explicit On

Imports excel = Microsoft.Office.Interop.Excel
Imports MathWorks.MATLAB.NET.Arrays
Imports atrpsim
Imports atrpsimi
Partial Public Class ATRPHQ
	Inherits System.Windows.Forms.Form
#Region "Declarations"
#End Region
End Class
