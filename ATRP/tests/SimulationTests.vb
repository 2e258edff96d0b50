''' <summary>
''' "Simulate it!" on the Kinetics tab, which hands the form's values to the components.
''' </summary>
Public Class SimulationTests
    Inherits MainWindowTest

    ''' <summary>
    ''' Each test starts on the Kinetic Data tab with the St, PMDETA, PEBr, 90 and MeCN picks and
    ''' DPth at 20.
    ''' </summary>
    Public Sub New()
        main.Kinetics.SelectedTab = main.KineticData
        PickStyreneWithPmdetaAndPebrAt90InMeCN()
        main.DPth.SelectedItem = "20"
    End Sub

    ''' <summary>The rows of the printed table: t, conversion, ln([M]0/[M]), DPn, DPn,th, PDI.</summary>
    Private Function SimulatedRows() As List(Of Double())
        Dim printed = PrintedBy(Sub() main.Simulation.PerformClick())
        ' The table is found by its header line; if the header is missing, the assert message
        ' prints everything that was output.
        Dim header = printed.FindIndex(Function(l) l.Contains("DPn,th"))
        Assert.True(header >= 0, String.Join(Environment.NewLine, printed))
        ' The 11 lines after the header are parsed with the invariant culture, so a locale that
        ' writes decimal commas cannot break them.
        Return printed.Skip(header + 1).Take(11).Select(Function(l) l.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(v) Double.Parse(v, Globalization.CultureInfo.InvariantCulture)).ToArray()).ToList()
    End Function

    Private Sub AssertLivingPolymerization(rows As List(Of Double()))
        Assert.Equal(11, rows.Count)
        For i As Integer = 1 To 10
            Assert.True(rows(i)(1) > rows(i - 1)(1), "conversion rises")
            ' On each row after the first, DPn must lie between 0.8 and 1.25 times DPn,th.
            Assert.InRange(rows(i)(3), 0.8 * rows(i)(4), 1.25 * rows(i)(4))
            Assert.True(rows(i)(5) > 1, "PDI above 1")
        Next
        Assert.NotNull(main.LoadingPic.Image)
    End Sub

    <Fact>
    Public Sub NormalAtrpRunsAtrpsims()
        AssertLivingPolymerization(SimulatedRows())
    End Sub

    <Fact>
    Public Sub ReverseAtrpRunsAtrpsimi()
        main.ReverseATRP.Checked = True

        AssertLivingPolymerization(SimulatedRows())
    End Sub

    <Fact>
    Public Sub WithKiZeroNoChainStartsInNormalOrReverseAtrp()
        main.ki.Text = "0"

        ' With ki = 0, conversion at the last row must stay at 0 to three places in normal mode
        ' and again in reverse mode.
        Assert.Equal(0.0, SimulatedRows()(10)(1), 3)
        main.ReverseATRP.Checked = True
        Assert.Equal(0.0, SimulatedRows()(10)(1), 3)
    End Sub

    <Fact>
    Public Sub AnEmptyRateConstantPrintsTheErrorAndClearsTheLoadingPicture()
        main.kact.Text = ""

        ' MessagesShownBy runs inside PrintedBy, so any message box is closed while standard
        ' output is still being captured.
        Dim printed = PrintedBy(Sub() MessagesShownBy(Sub() main.Simulation.PerformClick()))

        Assert.StartsWith("Error:", printed.First())
        Assert.Null(main.LoadingPic.Image)
    End Sub

End Class
