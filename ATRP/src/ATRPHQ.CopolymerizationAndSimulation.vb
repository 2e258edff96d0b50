' Handlers on the main form turn two chosen comonomers into reactivity ratios, an azeotrope
' composition and an Excel chart of feed and copolymer composition against total conversion. They
' also pass form inputs as one numeric array to a compiled MATLAB routine. The monomer handler
' fills the r1 and r2 boxes that the plot handler later reads. The simulation handler scales the
' catalyst and initiator inputs by an initiator amount derived from M0 and DPth, then picks one of
' two array layouts by which radio option is checked.
Partial Public Class ATRPHQ
    Inherits System.Windows.Forms.Form

    Private Sub CoMonomer2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoMonomer2.SelectedIndexChanged
        ' The picture is looked up among the resources by the monomer's display name; a name with
        ' no resource yields Nothing and blanks the picture.
        CoMonomer2Pic.Image = My.Resources.ResourceManager.GetObject(CoMonomer2.Text)

        ' The table is read with the indices in opposite order for the two ratios, so r1 comes
        ' from row CoMonomer2, column CoMonomer1.
        If (CoMonomer1.SelectedIndex > -1) And (CoMonomer2.SelectedIndex > -1) Then
            r1.Text = table_ReactivityRatio(CoMonomer2.SelectedIndex, CoMonomer1.SelectedIndex)
            r2.Text = table_ReactivityRatio(CoMonomer1.SelectedIndex, CoMonomer2.SelectedIndex)
        End If

        ' An azeotrope exists only when both ratio boxes hold numbers below 1. For example, r1 =
        ' 0.5 and r2 = 0.25 give rr = 1.5, so the azeotrope is 0.6 / 0.4.
        If IsNumeric(r1.Text) AndAlso IsNumeric(r2.Text) AndAlso (CType(r1.Text, Double) < 1) AndAlso (CType(r2.Text, Double) < 1) Then
            Dim rr As Double = (1 - CType(r2.Text, Double)) / (1 - CType(r1.Text, Double))
            ' The Double becomes text on assignment, then is read back so the two boxes sum to 1.
            APMonomer1.Text = rr / (1 + rr)
            APMonomer2.Text = 1 - CType(APMonomer1.Text, Double)
        Else
            APMonomer1.Clear()
            APMonomer2.Clear()
        End If

    End Sub

    Private Sub CopolymerizationPlots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopolymerizationPlots.Click
        ' The plots need numbers in the r1, r2, f1 and f2 boxes.
        If Not (IsNumeric(r1.Text) And IsNumeric(r2.Text) And IsNumeric(f10.Text) And IsNumeric(f20.Text)) Then Exit Sub
        Dim xlapp As New Excel.Application
        xlapp.Visible = True
        Dim xlbook As Excel.Workbook
        Dim xlsheet1 As Excel.Worksheet
        xlbook = xlapp.Workbooks.Add
        xlsheet1 = xlapp.Worksheets.Add

        Dim r11, r22, del As Double
        ' These are exponents of the conversion formula below; with r1 = 0.5 and r2 = 0.25, r11 =
        ' 0.25 / 0.75 ≈ 0.333, r22 = 0.5 / 0.5 = 1 and del = 0.875 / 0.5 / 0.75 ≈ 2.333.
        r11 = CType(r2.Text, Double) / (1 - CType(r2.Text, Double))
        r22 = CType(r1.Text, Double) / (1 - CType(r1.Text, Double))
        del = (1 - CType(r1.Text, Double) * CType(r2.Text, Double)) / (1 - CType(r1.Text, Double)) / (1 - CType(r2.Text, Double))
        ' F0 matches the azeotrope fraction from the monomer handler; with the same ratios it is
        ' 0.75 / 1.25 = 0.6.
        Dim F0 As Double = (1 - CType(r2.Text, Double)) / (2 - CType(r1.Text, Double) - CType(r2.Text, Double))

        xlsheet1.Cells(1, 1) = "Total Conv."
        xlsheet1.Cells(1, 2) = "f1"
        xlsheet1.Cells(1, 3) = "F1"
        xlsheet1.Cells(1, 4) = "f2"
        xlsheet1.Cells(1, 5) = "F2"
        ' Feed fraction f1 steps from 0.01 to 1.00, one sheet row each (rows 2 to 101).
        For j As Integer = 1 To 100
            Dim f1, F1copo, X As Double
            f1 = j / 100
            xlsheet1.Cells(j + 1, 2) = f1
            xlsheet1.Cells(j + 1, 4) = 1 - f1
            ' Total conversion at which the feed drifts from the initial f10 to this f1; where X
            ' falls outside 0 to 1, columns A, C and E stay empty, so only reachable compositions
            ' are plotted.
            X = 1 - ((f1 / CType(f10.Text, Double)) ^ r11) * (((1 - f1) / CType(f20.Text, Double)) ^ r22) * (((CType(f10.Text, Double) - F0) / (f1 - F0)) ^ del)
            If (X > 0 And X < 1) Then xlsheet1.Cells(j + 1, 1) = X * 100

            ' Instantaneous copolymer composition; with r1 = 0.5, r2 = 0.25 and f1 = 0.5 it is
            ' 0.375 / 0.6875 ≈ 0.545.
            F1copo = (CType(r1.Text, Double) * f1 ^ 2 + f1 * (1 - f1)) / (CType(r1.Text, Double) * f1 ^ 2 + 2 * f1 * (1 - f1) + CType(r2.Text, Double) * (1 - f1) ^ 2)
            If (X > 0 And X < 1) Then
                xlsheet1.Cells(j + 1, 3) = F1copo
                xlsheet1.Cells(j + 1, 5) = 1 - F1copo
            End If
        Next

        'Chart
        Dim Chart, xAxis, yAxis As Object
        Dim Series1, Series2, Series3, Series4 As Excel.Series
        Chart = xlsheet1.ChartObjects.Add(150, 20, 500, 300).Chart
        ' The range skips the header row; the series names below assume column A serves as x
        ' values and columns B to E become series 1 to 4.
        Chart.SetSourceData(xlsheet1.Range("A2:E101"), Excel.XlRowCol.xlColumns)
        Chart.ChartType = Excel.XlChartType.xlXYScatterLinesNoMarkers

        Series1 = Chart.SeriesCollection(1)
        Series1.Name = "f, " + CoMonomer1.Text
        Series2 = Chart.SeriesCollection(2)
        Series2.Name = "F,inst., " + CoMonomer1.Text
        Series3 = Chart.SeriesCollection(3)
        Series3.Name = "f, " + CoMonomer2.Text
        Series4 = Chart.SeriesCollection(4)
        Series4.Name = "F,inst., " + CoMonomer2.Text

        yAxis = Chart.Axes(Excel.XlAxisType.xlValue, Excel.XlAxisGroup.xlPrimary)
        yAxis.HasTitle = True
        yAxis.AxisTitle.Text = "Composition"
        yAxis.MinimumScale = 0
        yAxis.MaximumScale = 1

        xAxis = Chart.Axes(Excel.XlAxisType.xlCategory, Excel.XlAxisGroup.xlPrimary)
        xAxis.HasTitle = True
        xAxis.AxisTitle.Text = "Total coversion (%)"
        xAxis.MinimumScale = 0
        xAxis.MaximumScale = 100

        Chart.HasLegend = True

    End Sub

    Private Sub Simulation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Simulation.Click
        LoadingPic.Image = My.Resources.loading

        Try
            Dim M0s, kact0s, kdeact0s, Ns, DP0, RX0s, tes, CuIs, CuIIs, I20s, kacts, kdeacts, kdcs, kis, kps, kt, ktc, tols As Double
            ' Any box that isn't a number makes CType throw, which the Catch reports before any
            ' routine runs.
            DP0 = CType(DPth.Text, Double)
            M0s = CType(M0.Text, Double)
            ' Initiator amount is M0 over DPth, e.g. M0 = 100 and DPth = 50 give 2; the CuI, CuII
            ' and I20 boxes are multiples of it.
            RX0s = M0s / DP0
            CuIs = CType(CuI.Text, Double) * RX0s
            CuIIs = CType(CuII.Text, Double) * RX0s
            ' The second layout sends 1.5 times this value instead.
            Ns = DP0 * 2
            kact0s = CType(kact0.Text, Double)
            kdeact0s = CType(kdeact0.Text, Double)
            kis = CType(ki.Text, Double)
            kacts = CType(kact.Text, Double)
            kdeacts = CType(kdeact.Text, Double)
            kps = CType(kp.Text, Double)
            kdcs = CType(kdc.Text, Double)

            ' kt and ktc are fixed here rather than read from the form.
            kt = 10000000.0#

            tes = CType(te.Text, Double)
            ' The Tol box holds an exponent: 6 gives 1e-6.
            tols = 10 ^ -(CType(Tol.Text, Double))
            I20s = CType(I20.Text, Double) * RX0s

            ktc = 2000000.0#

            'prepare initial values
            Dim values1() As Double = New Double(13) {}
            Dim values2() As Double = New Double(16) {}
            Dim mlarray As MathWorks.MATLAB.NET.Arrays.MWNumericArray

            ' The element order and count (14 here, 17 below) are the argument layout the compiled
            ' routines read.
            If (NormalATRP.Checked = True) Then
                values1(0) = Ns
                values1(1) = M0s
                values1(2) = CuIs
                values1(3) = CuIIs
                values1(4) = RX0s
                values1(5) = kact0s
                values1(6) = kdeact0s
                values1(7) = kis
                values1(8) = kacts
                values1(9) = kdeacts
                values1(10) = kps
                values1(11) = kt
                values1(12) = tes
                values1(13) = tols
                mlarray = New MathWorks.MATLAB.NET.Arrays.MWNumericArray(values1)

                'Get MATLAB object
                Dim mwc As New atrpsim.atrpsimc

                'Call MATLAB function
                mwc.atrpsims(mlarray)
            ElseIf (ReverseATRP.Checked = True) Or (SRNIATRP.Checked = True) Or (ICARATRP.Checked = True) Then
                values2(0) = Ns * 1.5
                values2(1) = I20s
                values2(2) = M0s
                values2(3) = CuIs
                values2(4) = CuIIs
                values2(5) = RX0s
                values2(6) = kact0s
                values2(7) = kdeact0s
                values2(8) = kis
                values2(9) = kacts
                values2(10) = kdeacts
                values2(11) = kps
                values2(12) = kt
                values2(13) = kdcs
                values2(14) = ktc
                values2(15) = tes
                values2(16) = tols
                mlarray = New MathWorks.MATLAB.NET.Arrays.MWNumericArray(values2)

                'Get MATLAB object
                Dim mwc As New atrpsimi.atrpsimic

                'Call MATLAB function
                mwc.atrpsimi(mlarray)
            End If

            ' Blocks until a line is read from console input.
            Console.ReadLine()
        Catch e1 As System.Exception
            ' On failure, the loading image is cleared and the error shown; on success, it stays.
            Console.WriteLine("Error: {0}", e1)
            LoadingPic.Image = Nothing
            MsgBox("Error: " & e1.Message)
        End Try

    End Sub

End Class
