''' <summary>
''' "Generate Plots" on the Report and Copolymerization tabs, through the Excel stand-in, which
''' prints every cell written and every chart series with its points.
''' </summary>
Public Class PlotTests
    Inherits MainWindowTest

    ''' <summary>The last line printed for each series of each chart.</summary>
    Private Shared Function FinalSeries(printed As List(Of String)) As Dictionary(Of String, String)
        ' The key is the text before the first space and double quote, such as "Sheet1 Chart 1
        ' series 1", and the value is the quoted name followed by the points. A series is printed
        ' again each time its XValues or Name is set, so later lines overwrite earlier ones and
        ' only the final state remains.
        Dim result As New Dictionary(Of String, String)
        For Each line In printed.Where(Function(l) l.Contains(" series "))
            result(line.Substring(0, line.IndexOf(" """))) = line.Substring(line.IndexOf(" """) + 1)
        Next
        Return result
    End Function

    <Fact>
    Public Sub ReportPutsTheTableInColumnsAToDAndPlotsItInThreeCharts()
        Dim times = {"0", "5", "12", "20", "30", "45", "60", "90", "120", "180"}
        Dim conversions = {"0", "4.5", "9.1", "15", "22", "31", "38", "49", "57", "68"}
        Dim mns = {"200", "1100", "2050", "3200", "4600", "6400", "7900", "10100", "11800", "14000"}
        Dim pdis = {"", "1.62", "1.48", "1.37", "1.3", "1.24", "1.2", "1.16", "1.14", "1.12"}
        Dim boxes = {main.Time01, main.Time02, main.Time03, main.Time04, main.Time05, main.Time06, main.Time07, main.Time08, main.Time09, main.Time10,
                     main.Conv01, main.Conv02, main.Conv03, main.Conv04, main.Conv05, main.Conv06, main.Conv07, main.Conv08, main.Conv09, main.Conv10,
                     main.Mn01, main.Mn02, main.Mn03, main.Mn04, main.Mn05, main.Mn06, main.Mn07, main.Mn08, main.Mn09, main.Mn10}
        ' The 30 boxes are filled in order from the times, conversions and Mn values joined into
        ' one array.
        Dim typed = times.Concat(conversions).Concat(mns).ToArray()
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = typed(i)
        Next
        ' There is no PDI box for the first row, so pdis(0) is never typed and D2 must not be
        ' written.
        Dim pdiBoxes = {main.PDI02, main.PDI03, main.PDI04, main.PDI05, main.PDI06, main.PDI07, main.PDI08, main.PDI09, main.PDI10}
        For i As Integer = 0 To pdiBoxes.Length - 1
            pdiBoxes(i).Text = pdis(i + 1)
        Next
        main.Kinetics.SelectedTab = main.Report

        Dim printed = PrintedBy(Sub() main.lnMt.PerformClick())

        ' Row r of the sheet holds entry r − 2 of each array, so rows 2 to 11 cover the ten
        ' entries.
        For row As Integer = 2 To 11
            Assert.Contains("Sheet1!A" & row & " = " & times(row - 2), printed)
            Assert.Contains("Sheet1!B" & row & " = " & conversions(row - 2), printed)
            Assert.Contains("Sheet1!C" & row & " = " & mns(row - 2), printed)
        Next
        Assert.DoesNotContain(printed, Function(l) l.StartsWith("Sheet1!D2 "))
        Assert.Contains("Sheet1!D11 = 1.12", printed)
        ' points builds the expected series text from index first onward. With first = 1 the first
        ' row is dropped, which matches a PDI series that skips its empty D2 cell.
        Dim points = Function(xs As String(), ys As String(), first As Integer) String.Join(" ", Enumerable.Range(first, 10 - first).Select(Function(i) "(" & xs(i) & ", " & ys(i) & ")"))
        Dim series = FinalSeries(printed)
        ' Three charts with one series each are expected, in the order the keys were first added.
        Assert.Equal({"Sheet1 Chart 1 series 1", "Sheet1 Chart 2 series 1", "Sheet1 Chart 3 series 1"}, series.Keys)
        Assert.Equal("""Series1"": " & points(times, conversions, 0), series("Sheet1 Chart 1 series 1"))
        Assert.Equal("""Series1"": " & points(conversions, mns, 0), series("Sheet1 Chart 2 series 1"))
        Assert.Equal("""Series1"": " & points(conversions, pdis, 1), series("Sheet1 Chart 3 series 1"))
        Assert.Contains("Sheet1 Chart 1 value axis title: Conversion (%)", printed)
        Assert.Contains("Sheet1 Chart 3 value axis title: PDI", printed)
    End Sub

    <Fact>
    Public Sub CopolymerizationWritesTheDriftTableAndOneChartOfFourSeries()
        main.Kinetics.SelectedTab = main.Copolymerization
        main.CoMonomer1.SelectedItem = "St"
        main.CoMonomer2.SelectedItem = "MMA"
        ' The feed starts at f1 = 0.8 for St.
        main.f10.Text = "0.8"

        Dim printed = PrintedBy(Sub() main.CopolymerizationPlots.PerformClick())

        ' Column B holds f1 from 0.01 to 1 in steps of 0.01, which makes 100 rows from B2 to B101.
        ' B1 is left out of the count.
        Dim f1Rows = printed.Where(Function(l) l.StartsWith("Sheet1!B") AndAlso Not l.StartsWith("Sheet1!B1 ")).ToList()
        Assert.Equal(100, f1Rows.Count)
        Assert.Equal({"Sheet1!B2 = 0.01", "Sheet1!B101 = 1"}, {f1Rows.First(), f1Rows.Last()})
        ' At f1 = 0.9 the feed has drifted from 0.8 at 79.27 % total conversion.
        Assert.Contains("Sheet1!A91 = 79.2717340291773", printed)
        ' Row 91 is f1 = 0.9 by the rule row = 100 × f1 + 1.
        Assert.Contains("Sheet1!C91 = 0.843842852426543", printed)
        ' f1 = 0.5 lies on the other side of the azeotrope: no conversion reaches it.
        Assert.Contains("Sheet1!D51 = 0.5", printed)
        ' Row 51 is f1 = 0.5 by the same rule: D51 is written, while A51, C51 and E51 are not.
        Assert.DoesNotContain(printed, Function(l) l.StartsWith("Sheet1!A51 ") OrElse l.StartsWith("Sheet1!C51 ") OrElse l.StartsWith("Sheet1!E51 "))

        Dim series = FinalSeries(printed)
        Assert.Equal({"Sheet1 Chart 1 series 1", "Sheet1 Chart 1 series 2", "Sheet1 Chart 1 series 3", "Sheet1 Chart 1 series 4"}, series.Keys)
        ' Each series name is the text between the first pair of double quotes.
        Assert.Equal({"f, St", "F,inst., St", "f, MMA", "F,inst., MMA"}, series.Values.Select(Function(v) v.Split(""""c)(1)))
        ' Series 1 plots St's f against conversion, so row 91 appears as the point (79.27…, 0.9).
        Assert.Contains("(79.2717340291773, 0.9)", series("Sheet1 Chart 1 series 1"))
    End Sub

End Class
