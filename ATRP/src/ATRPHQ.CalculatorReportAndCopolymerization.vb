' Handles the selection and button events of the ATRPHQ calculator form. Picking a monomer,
' catalyst or solvent fills its property boxes from row-indexed lookup tables, then recomputes
' amounts, concentrations and target molecular weights from the ratio boxes. The handlers share
' state only through the form's text boxes, so results depend on which selection was made last;
' for example, CatConc reads the formatted MonomerConc text written by the monomer handler.
' Button4 writes a zero initiator ratio, which switches the Conversion handler to the
' macroinitiator formula. The recipe list shows text and a picture from one of five recipe tables
' chosen by the category text, and lnMt exports ten sampled points to a new Excel sheet with three
' scatter charts. The copolymer controls keep the two feed fractions summing to one and derive the
' azeotropic composition from tabulated reactivity ratios.
Partial Public Class ATRPHQ
    Inherits Form
#Region "DESIGNER"
#Region "SUBS"
    ''' OTHERS
    Private Sub CMonomer_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMonomer.SelectedIndexChanged
        ' The guard skips the lookup when nothing is selected (index −1). Columns 0 to 4 of the
        ' selected row go to the MW, bp, density, Aldrich and CAS boxes, and "$" is put before
        ' column 3.
        If CMonomer.SelectedIndex > -1 Then
            MonomerMW.Text = Table_monomer(CMonomer.SelectedIndex, 0)
            Monomerbp.Text = Table_monomer(CMonomer.SelectedIndex, 1)
            MonomerDensity.Text = Table_monomer(CMonomer.SelectedIndex, 2)
            MonomerAldrich.Text = "$" + Table_monomer(CMonomer.SelectedIndex, 3)
            MonomerCAS.Text = Table_monomer(CMonomer.SelectedIndex, 4)

        End If
        ' The picture is found by the displayed combo text, so a resource must carry exactly the
        ' item's name. This lookup sits outside the guard and runs on every change.
        CMonomerPic.Image = My.Resources.ResourceManager.GetObject(CMonomer.Text)

        ' This runs even with no selection, once the amount and ratio boxes hold numbers.
        ' Example: 10 × 0.9 / 100 shows as 0.09000.
        If IsNumeric(MonomerAmount.Text) Then
            MonomerConc.Text = Format(CDbl(MonomerAmount.Text) * CDbl(MonomerDensity.Text) / CDbl(MonomerMW.Text), "0.00000")
        End If
        If IsNumeric(MonomerRatio.Text) And IsNumeric(InitiatorRatio.Text) And IsNumeric(Monomer2Ratio.Text) Then
            ' Target Mn for a two-monomer chain sums MW × (monomer ratio / initiator ratio) for
            ' both monomers. Example: MW 100 at ratio 100 and MW 50 at ratio 20, with initiator
            ' ratio 1, give 10000 + 1000 = 11000.
            MolecularWeight2.Text = CDbl(MonomerMW.Text) * (CDbl(MonomerRatio.Text) / CDbl(InitiatorRatio.Text)) + CDbl(Monomer2MW.Text) * (CDbl(Monomer2Ratio.Text) / CDbl(InitiatorRatio.Text))
        End If
    End Sub
    Private Sub Catalyst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Catalyst.SelectedIndexChanged
        If Catalyst.SelectedIndex > -1 Then
            ' The same five-column layout as the monomer table, with "$" put before the price
            ' column.
            CatMW.Text = Table_Cat(Catalyst.SelectedIndex, 0)
            Catbp.Text = Table_Cat(Catalyst.SelectedIndex, 1)
            CatDensity.Text = Table_Cat(Catalyst.SelectedIndex, 2)
            CatAldrich.Text = "$" + Table_Cat(Catalyst.SelectedIndex, 3)
            CatCAS.Text = Table_Cat(Catalyst.SelectedIndex, 4)
        End If

        ' Each amount waits for numbers in the ratio and amount boxes that it reads.
        If IsNumeric(CatRatio.Text) And IsNumeric(MonomerRatio.Text) And IsNumeric(MonomerAmount.Text) Then
            ' Mass of catalyst is its MW × (catalyst ratio / monomer ratio) × (monomer amount ×
            ' density / MW). Example: CatMW 143, ratios 1 and 100, and monomer 10 × 0.9 / 104 ≈
            ' 0.086538 give 0.12375.
            CatAmount.Text = Format(CDbl(CatMW.Text) * (CDbl(CatRatio.Text) / CDbl(MonomerRatio.Text)) * (CDbl(MonomerAmount.Text) * CDbl(MonomerDensity.Text) / CDbl(MonomerMW.Text)), "0.00000")
        End If
        If IsNumeric(MonomerConc.Text) And IsNumeric(CatRatio.Text) And IsNumeric(MonomerRatio.Text) Then
            ' Unlike CatAmount, this reads the already formatted MonomerConc text, so it uses
            ' whatever the monomer handler or the user last left there. Example: 0.09 × 1 / 100 ×
            ' 1000 shows as 0.90000.
            CatConc.Text = Format(CDbl(MonomerConc.Text) * CDbl(CatRatio.Text) / CDbl(MonomerRatio.Text) * 1000, "0.00000")
        End If

    End Sub
    Private Sub Catalyst2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Catalyst2.SelectedIndexChanged
        If Catalyst2.SelectedIndex > -1 Then
            Cat2MW.Text = Table_Cat2(Catalyst2.SelectedIndex, 0)
            Cat2bp.Text = Table_Cat2(Catalyst2.SelectedIndex, 1)
            Cat2Density.Text = Table_Cat2(Catalyst2.SelectedIndex, 2)
            Cat2Aldrich.Text = "$" + Table_Cat2(Catalyst2.SelectedIndex, 3)
            Cat2CAS.Text = Table_Cat2(Catalyst2.SelectedIndex, 4)
        End If

        ' These are the catalyst formulas again, applied to the Cat2 boxes and Table_Cat2, with
        ' the same monomer amount × density / MW term.
        If IsNumeric(Cat2Ratio.Text) And IsNumeric(MonomerRatio.Text) And IsNumeric(MonomerAmount.Text) Then
            Cat2Amount.Text = Format(CDbl(Cat2MW.Text) * (CDbl(Cat2Ratio.Text) / CDbl(MonomerRatio.Text)) * (CDbl(MonomerAmount.Text) * CDbl(MonomerDensity.Text) / CDbl(MonomerMW.Text)), "0.00000")
        End If
        If IsNumeric(MonomerConc.Text) And IsNumeric(Cat2Ratio.Text) And IsNumeric(MonomerRatio.Text) Then
            Cat2Conc.Text = Format(CDbl(MonomerConc.Text) * CDbl(Cat2Ratio.Text) / CDbl(MonomerRatio.Text) * 1000, "0.00000")
        End If
    End Sub
    Private Sub CSolvent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CSolvent.SelectedIndexChanged
        If CSolvent.SelectedIndex > -1 Then
            SolventMW.Text = Table_solvent(CSolvent.SelectedIndex, 0)
            Solventbp.Text = Table_solvent(CSolvent.SelectedIndex, 1)
            SolventDensity.Text = Table_solvent(CSolvent.SelectedIndex, 2)
            ' Unlike the monomer and catalyst lookups, the price column is written here without a
            ' "$" prefix. No amount or concentration is derived for the solvent.
            SolventAldrich.Text = Table_solvent(CSolvent.SelectedIndex, 3)
            SolventCAS.Text = Table_solvent(CSolvent.SelectedIndex, 4)
        End If
    End Sub

    Private Sub RecipeList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecipeList.SelectedIndexChanged
        ' The category text picks one of five recipe tables. If the text matches none of them, the
        ' recipe, procedure, reference and picture are all left unchanged.
        If RMonomer.Text = "Styrene" Then
            Recipe.Text = Table_StRecipe(RecipeList.SelectedIndex, 2)
            Procedure.Text = Table_StRecipe(RecipeList.SelectedIndex, 3)
            References.Text = Table_StRecipe(RecipeList.SelectedIndex, 4)
            ' Column 0 of a recipe row is the resource name of its picture, columns 2 to 4 give
            ' the displayed text, and column 1 is not read here.
            RMonomerPic.Image = My.Resources.ResourceManager.GetObject(Table_StRecipe(RecipeList.SelectedIndex, 0))
        End If
        If RMonomer.Text = "Acrylates" Then
            Recipe.Text = Table_ARecipe(RecipeList.SelectedIndex, 2)
            Procedure.Text = Table_ARecipe(RecipeList.SelectedIndex, 3)
            References.Text = Table_ARecipe(RecipeList.SelectedIndex, 4)
            RMonomerPic.Image = My.Resources.ResourceManager.GetObject(Table_ARecipe(RecipeList.SelectedIndex, 0))
        End If
        If RMonomer.Text = "Methacrylates" Then
            Recipe.Text = Table_MARecipe(RecipeList.SelectedIndex, 2)
            Procedure.Text = Table_MARecipe(RecipeList.SelectedIndex, 3)
            References.Text = Table_MARecipe(RecipeList.SelectedIndex, 4)
            RMonomerPic.Image = My.Resources.ResourceManager.GetObject(Table_MARecipe(RecipeList.SelectedIndex, 0))
        End If
        If RMonomer.Text = "Block Copolymers" Then
            Recipe.Text = Table_BlockRecipe(RecipeList.SelectedIndex, 2)
            Procedure.Text = Table_BlockRecipe(RecipeList.SelectedIndex, 3)
            References.Text = Table_BlockRecipe(RecipeList.SelectedIndex, 4)
            RMonomerPic.Image = My.Resources.ResourceManager.GetObject(Table_BlockRecipe(RecipeList.SelectedIndex, 0))
        End If
        If RMonomer.Text = "Others" Then
            Recipe.Text = Table_OthersRecipe(RecipeList.SelectedIndex, 2)
            Procedure.Text = Table_OthersRecipe(RecipeList.SelectedIndex, 3)
            References.Text = Table_OthersRecipe(RecipeList.SelectedIndex, 4)
            RMonomerPic.Image = My.Resources.ResourceManager.GetObject(Table_OthersRecipe(RecipeList.SelectedIndex, 0))
        End If
    End Sub

    Private Sub lnMt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnMt.Click
        Dim XlApp As Excel.Application
        Dim XlWrkBk As Excel.Workbook
        Dim XlWrkSht As Excel.Worksheet
        Dim ChartsCol As Object
        Dim Chart1 As Object
        Dim Chart2 As Object
        Dim Chart3 As Object
        Dim myxAxis As Excel.Axis
        Dim myyAxis As Excel.Axis
        Dim myPDIxAxis As Excel.Axis
        Dim myPDIyAxis As Excel.Axis
        Dim YXMn As Excel.Series
        Dim YXConv As Excel.Series
        Dim YXPDI As Excel.Series
        ' Excel is started visible and the new workbook is left open for the user; nothing is
        ' saved or closed here.
        XlApp = New Excel.ApplicationClass
        XlApp.Visible = True
        XlWrkBk = XlApp.Workbooks.Add
        ' The data is written to a newly added worksheet, which becomes the sheet that all the
        ' ranges and charts below refer to.
        XlWrkSht = XlApp.Worksheets.Add

        ' Row 1 holds the headers, and rows 2 to 11 hold the ten samples in columns A (time), B
        ' (conversion), C (Mn) and D (PDI).
        XlWrkSht.Cells(1, 1) = "t (min)"
        XlWrkSht.Cells(2, 1) = Time01.Text
        XlWrkSht.Cells(3, 1) = Time02.Text
        XlWrkSht.Cells(4, 1) = Time03.Text
        XlWrkSht.Cells(5, 1) = Time04.Text
        XlWrkSht.Cells(6, 1) = Time05.Text
        XlWrkSht.Cells(7, 1) = Time06.Text
        XlWrkSht.Cells(8, 1) = Time07.Text
        XlWrkSht.Cells(9, 1) = Time08.Text
        XlWrkSht.Cells(10, 1) = Time09.Text
        XlWrkSht.Cells(11, 1) = Time10.Text

        XlWrkSht.Cells(1, 2) = "Conv."
        XlWrkSht.Cells(2, 2) = Conv01.Text
        XlWrkSht.Cells(3, 2) = Conv02.Text
        XlWrkSht.Cells(4, 2) = Conv03.Text
        XlWrkSht.Cells(5, 2) = Conv04.Text
        XlWrkSht.Cells(6, 2) = Conv05.Text
        XlWrkSht.Cells(7, 2) = Conv06.Text
        XlWrkSht.Cells(8, 2) = Conv07.Text
        XlWrkSht.Cells(9, 2) = Conv08.Text
        XlWrkSht.Cells(10, 2) = Conv09.Text
        XlWrkSht.Cells(11, 2) = Conv10.Text


        XlWrkSht.Cells(1, 3) = "Mn (g/mol)"
        XlWrkSht.Cells(2, 3) = Mn01.Text
        XlWrkSht.Cells(3, 3) = Mn02.Text
        XlWrkSht.Cells(4, 3) = Mn03.Text
        XlWrkSht.Cells(5, 3) = Mn04.Text
        XlWrkSht.Cells(6, 3) = Mn05.Text
        XlWrkSht.Cells(7, 3) = Mn06.Text
        XlWrkSht.Cells(8, 3) = Mn07.Text
        XlWrkSht.Cells(9, 3) = Mn08.Text
        XlWrkSht.Cells(10, 3) = Mn09.Text
        XlWrkSht.Cells(11, 3) = Mn10.Text

        XlWrkSht.Cells(1, 4) = "PDI"
        ' PDI01 is never written, so D2 stays empty and the PDI column starts at row 3.
        XlWrkSht.Cells(3, 4) = PDI02.Text
        XlWrkSht.Cells(4, 4) = PDI03.Text
        XlWrkSht.Cells(5, 4) = PDI04.Text
        XlWrkSht.Cells(6, 4) = PDI05.Text
        XlWrkSht.Cells(7, 4) = PDI06.Text
        XlWrkSht.Cells(8, 4) = PDI07.Text
        XlWrkSht.Cells(9, 4) = PDI08.Text
        XlWrkSht.Cells(10, 4) = PDI09.Text
        XlWrkSht.Cells(11, 4) = PDI10.Text

        ChartsCol = XlWrkSht.ChartObjects
        ' ChartObjects.Add takes left, top, width and height in points. The three charts are laid
        ' out as two side by side with the third below the first.
        Chart1 = ChartsCol.Add(150, 20, 300, 200).Chart
        Chart1.SetSourceData(XlWrkSht.Range("B2:B11"), Excel.XlRowCol.xlColumns)
        YXConv = Chart1.SeriesCollection(1)
        ' SetSourceData gives only the y column. The x values are set afterwards on the first
        ' series, so this chart plots conversion against time.
        YXConv.XValues = XlWrkSht.Range("A2:A11")
        Chart1.ChartType = Excel.XlChartType.xlXYScatterLines
        myyAxis = Chart1.Axes(Excel.XlAxisType.xlValue, Excel.XlAxisGroup.xlPrimary)
        With myyAxis
            .HasTitle = True
            .AxisTitle.Text = "Conversion (%)"
        End With

        myxAxis = Chart1.Axes(Excel.XlAxisType.xlCategory, Excel.XlAxisGroup.xlPrimary)
        With myxAxis
            .HasTitle = True
            .AxisTitle.Text = "Time (min)"
        End With

        Chart1.HasLegend = False

        ChartsCol = XlWrkSht.ChartObjects
        Chart2 = ChartsCol.Add(500, 20, 300, 200).Chart
        Chart2.SetSourceData(XlWrkSht.Range("C2:C11"), Excel.XlRowCol.xlColumns)
        YXMn = Chart2.SeriesCollection(1)
        ' Mn is plotted against column B, so conversion rather than time is the x axis here.
        YXMn.XValues = XlWrkSht.Range("B2:B11")
        Chart2.ChartType = Excel.XlChartType.xlXYScatterLines

        myyAxis = Chart2.Axes(Excel.XlAxisType.xlValue, Excel.XlAxisGroup.xlPrimary)
        With myyAxis
            .HasTitle = True
            .AxisTitle.Text = "Mn (g/mol)"
        End With

        myxAxis = Chart2.Axes(Excel.XlAxisType.xlCategory, Excel.XlAxisGroup.xlPrimary)
        With myxAxis
            .HasTitle = True
            .AxisTitle.Text = "Conversion (%)"
        End With
        Chart2.HasLegend = False

        ChartsCol = XlWrkSht.ChartObjects
        Chart3 = ChartsCol.Add(150, 250, 300, 200).Chart
        ' Both ranges start at row 3 to skip the empty D2, keeping the x and y series the same
        ' length.
        Chart3.SetSourceData(XlWrkSht.Range("D3:D11"), Excel.XlRowCol.xlColumns)
        YXPDI = Chart3.SeriesCollection(1)
        YXPDI.XValues = XlWrkSht.Range("B3:B11")
        Chart3.ChartType = Excel.XlChartType.xlXYScatterLines

        myPDIyAxis = Chart3.Axes(Excel.XlAxisType.xlValue, Excel.XlAxisGroup.xlPrimary)
        With myPDIyAxis
            .HasTitle = True
            .AxisTitle.Text = "PDI"
            ' The PDI axis is pinned to start at 1 instead of letting Excel choose its minimum.
            .MinimumScale = 1
        End With

        myPDIxAxis = Chart3.Axes(Excel.XlAxisType.xlCategory, Excel.XlAxisGroup.xlPrimary)
        With myPDIxAxis
            .HasTitle = True
            .AxisTitle.Text = "Conversion (%)"
        End With
        Chart3.HasLegend = False

    End Sub

#Region "Other"
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' This zero is the flag the Conversion handler tests to switch to the macroinitiator
        ' formula.
        InitiatorRatio.Text = 0

        If IsNumeric(MacroRatio.Text) And IsNumeric(MacroMW.Text) And IsNumeric(MonomerRatio.Text) And IsNumeric(MonomerAmount.Text) Then
            ' The macroinitiator's MW comes from the MacroMW box instead of a table. Example:
            ' MacroMW 5000, ratios 1 and 100, and monomer 0.086538 give 4.32692.
            MacroAmount.Text = Format(CDbl(MacroMW.Text) * (CDbl(MacroRatio.Text) / CDbl(MonomerRatio.Text)) * (CDbl(MonomerAmount.Text) * CDbl(MonomerDensity.Text) / CDbl(MonomerMW.Text)), "0.00000")
        End If
        If IsNumeric(MonomerConc.Text) And IsNumeric(MacroRatio.Text) And IsNumeric(MonomerRatio.Text) Then
            MacroConc.Text = Format(CDbl(MonomerConc.Text) * CDbl(MacroRatio.Text) / CDbl(MonomerRatio.Text) * 1000, "0.00000")
        End If
    End Sub
    Private Sub Conversion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Conversion.SelectedIndexChanged
        ' A zero InitiatorRatio, as set by Button4, selects the macroinitiator formula. Otherwise
        ' the zero would become a divisor. Mn waits for numbers in the ratio boxes that it reads.
        If Not (IsNumeric(InitiatorRatio.Text) And IsNumeric(MonomerRatio.Text)) Then

        ElseIf CDbl(InitiatorRatio.Text) = 0 Then
            If IsNumeric(MacroRatio.Text) And IsNumeric(MacroMW.Text) Then
                ' Example: conversion 50, MW 100, MonomerRatio 200, MacroRatio 1 and MacroMW 5000
                ' give 0.5 × 100 × 200 / 1 + 5000 = 15000.
                MolecularWeight.Text = CDbl(Conversion.Text) / 100 * CDbl(MonomerMW.Text) * CDbl(MonomerRatio.Text) / CDbl(MacroRatio.Text) + CDbl(MacroMW.Text)
            End If
        Else
            ' Example: conversion 50, MW 100, MonomerRatio 200 and InitiatorRatio 1 give 0.5 × 100
            ' × 200 = 10000.
            MolecularWeight.Text = CDbl(Conversion.Text) / 100 * CDbl(MonomerMW.Text) * CDbl(MonomerRatio.Text) / CDbl(InitiatorRatio.Text)
        End If
    End Sub
    Private Sub CMonomer2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMonomer2.SelectedIndexChanged
        If CMonomer2.SelectedIndex > -1 Then
            ' The second monomer reads the same Table_monomer as the first, so both combos must
            ' list their items in that table's row order.
            Monomer2MW.Text = Table_monomer(CMonomer2.SelectedIndex, 0)
            Monomer2bp.Text = Table_monomer(CMonomer2.SelectedIndex, 1)
            Monomer2Density.Text = Table_monomer(CMonomer2.SelectedIndex, 2)
            Monomer2Aldrich.Text = "$" + Table_monomer(CMonomer2.SelectedIndex, 3)
            Monomer2CAS.Text = Table_monomer(CMonomer2.SelectedIndex, 4)
        End If
        CMonomer2Pic.Image = My.Resources.ResourceManager.GetObject(CMonomer2.Text)
        If IsNumeric(Monomer2Amount.Text) Then
            Monomer2Conc.Text = Format(CDbl(Monomer2Amount.Text) * CDbl(Monomer2Density.Text) / CDbl(Monomer2MW.Text), "0.00000")
        End If
        If IsNumeric(MonomerRatio.Text) And IsNumeric(InitiatorRatio.Text) And IsNumeric(Monomer2Ratio.Text) Then
            ' This is the same formula as in the first monomer's handler, so whichever of the two
            ' handlers fires last writes MolecularWeight2.
            MolecularWeight2.Text = CDbl(MonomerMW.Text) * (CDbl(MonomerRatio.Text) / CDbl(InitiatorRatio.Text)) + CDbl(Monomer2MW.Text) * (CDbl(Monomer2Ratio.Text) / CDbl(InitiatorRatio.Text))
        End If
    End Sub
    ''' <summary>
    ''' f10 and f20 keep f1 + f2 = 1 by setting each other. The cycle ends once a written text
    ''' matches the current one, because Text raises TextChanged only on a change. An empty or
    ''' non-numeric box leaves the other one as it is.
    ''' </summary>
    Private Sub f10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles f10.TextChanged
        If IsNumeric(f10.Text) Then f20.Text = 1 - CDbl(f10.Text)
    End Sub
    Private Sub f20_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles f20.TextChanged
        If IsNumeric(f20.Text) Then f10.Text = 1 - CDbl(f20.Text)
    End Sub
    Private Sub CoMonomer1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoMonomer1.SelectedIndexChanged
        CoMonomer1Pic.Image = My.Resources.ResourceManager.GetObject(CoMonomer1.Text)
        If CoMonomer1.SelectedIndex > -1 And CoMonomer2.SelectedIndex > -1 Then
            ' r1 reads the table at (comonomer 2 row, comonomer 1 column), and r2 reads the
            ' transposed cell. Both combos must therefore index the same square table.
            r1.Text = table_ReactivityRatio(CoMonomer2.SelectedIndex, CoMonomer1.SelectedIndex)
            r2.Text = table_ReactivityRatio(CoMonomer1.SelectedIndex, CoMonomer2.SelectedIndex)
        End If

        ' r1 and r2 are compared with 1 after implicit conversion from text, once both boxes hold
        ' numbers. When both are below 1 this gives the azeotropic feed fraction f1 = (1 − r2)/(2 −
        ' r1 − r2). Example: r1 = 0.5 and r2 = 0.2 give rr = 0.8/0.5 = 1.6, so f1 = 1.6/2.6 ≈
        ' 0.615. Otherwise both boxes are cleared.
        If IsNumeric(r1.Text) AndAlso IsNumeric(r2.Text) AndAlso r1.Text < 1 AndAlso r2.Text < 1 Then
            Dim rr As Double = (1 - CDbl(r2.Text)) / (1 - CDbl(r1.Text))
            APMonomer1.Text = rr / (1 + rr)
            ' APMonomer2 is derived from the text just written to APMonomer1, so the two
            ' azeotropic fractions always sum to one.
            APMonomer2.Text = 1 - CDbl(APMonomer1.Text)
        Else
            APMonomer1.Clear()
            APMonomer2.Clear()
        End If


    End Sub
#End Region
#End Region
#End Region
End Class
