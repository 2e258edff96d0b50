' Event handlers for the main form. They recompute kinetic rate constants from the chosen
' temperature, solvent, monomer, ligand and initiator, using Arrhenius-type formulas and the
' Table_ lookup arrays. They fill reagent property boxes and derive reagent volumes and
' concentrations relative to the monomer. They also refill recipe lists, show fixed contact
' details and open web pages. All state lives in the form's controls and the Table_ arrays, so
' each handler reads whatever the other boxes hold at that moment; reagent amounts, for example,
' need the monomer amount, density and molecular weight boxes already filled with numbers.
Partial Public Class ATRPHQ
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recomputes kp, kdc, ki and the six activation, deactivation and equilibrium values whenever
    ''' a temperature is picked. The Solvent handler repeats the table-driven part with the same
    ''' formulas, so a change to one formula must be made in both handlers to keep their results
    ''' consistent.
    ''' </summary>
    Private Sub Temp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Temp.SelectedIndexChanged
        Dim DNP As Integer = Monomer.SelectedIndex
        Dim DNL As Integer = Ligand.SelectedIndex
        Dim DNI As Integer = Initiator.SelectedIndex
        Dim DAI As Integer = Initiator.SelectedIndex

        ' A selection index of -1 means nothing is chosen; mapping it to 0 makes the table lookups
        ' below use the first row or column instead of indexing with -1.
        If DNP = -1 Then
            DNP = 0
        End If
        If DNI = -1 Then
            DNI = 0
            DAI = 0
        End If
        If DNL = -1 Then
            DNL = 0
        End If
        ' If the monomer text matches none of the five names, Ap and Ep stay 0 and DAI keeps the
        ' initiator index. By the formula below, Ap acts as the natural log of the pre-exponential
        ' factor and Ep as an activation energy in kJ/mol.
        Dim Ap, Ep As Short

        ' Each known monomer also replaces DAI with a fixed column, so kact, kdeact and KATRP read
        ' a monomer-specific column, while the values ending in 0 use the chosen initiator's
        ' column DNI.
        If Monomer.Text = "St" Then
            Ap = 18
            Ep = 33
            DAI = 12
        ElseIf Monomer.Text = "MMA" Then
            Ap = 15
            Ep = 22
            DAI = 17
        ElseIf Monomer.Text = "MA" Then
            Ap = 17
            Ep = 18
            DAI = 13
        ElseIf Monomer.Text = "nBA" Then
            Ap = 17
            Ep = 18
            DAI = 9
        ElseIf Monomer.Text = "HEMA" Then
            Ap = 16
            Ep = 22
            DAI = 17
        End If
        If Temp.SelectedIndex > -1 Then
            ' Arrhenius form k = e^(Ap - Ep*1000/(R*T)): 2.7183 approximates e, 1000 turns kJ into
            ' J, 8.314 is the gas constant in J/(mol K) and +273.15 turns Celsius into Kelvin.
            ' Example for St at 100: T = 373.15, 33000/8.314/373.15 ≈ 10.637, 18 - 10.637 = 7.363,
            ' e^7.363 ≈ 1576, shown by Format "Scientific" as 1.58E+03.
            kp.Text = Format(2.7183 ^ (Ap - Ep * 1000 / 8.314 / (CDbl(Temp.Text) + 273.15)), "Scientific")
        End If
        ' Same Arrhenius form with a fixed prefactor of 10^15.2 and a fixed energy term. It does
        ' not depend on any list selection, so it changes only with temperature.
        kdc.Text = Format(10 ^ 15.2 * 2.7183 ^ (-129.36 * 1000 / 8.314 / (273.15 + CDbl(Temp.Text))), "Scientific")

        ' Table_ki has one row per monomer (St 0, MA 1, MMA 2) and one column pair per initiator
        ' family: 6/7 for PECl/PEBr, 4/5 for MClP/MBrP, 2/3 for EtCliB/EtBriB. The first column of
        ' a pair is used like Ap and the second like Ep. Any other monomer or initiator leaves ki
        ' showing its previous value.
        If Monomer.Text = "St" And (Initiator.Text = "PECl" Or Initiator.Text = "PEBr") Then
            ki.Text = Format(2.7183 ^ (Table_ki(0, 6) - Table_ki(0, 7) * 1000 / 8.314 / (CDbl(Temp.Text) + 273.15)), "Scientific")
        ElseIf Monomer.Text = "St" And (Initiator.Text = "MClP" Or Initiator.Text = "MBrP") Then
            ki.Text = Format(2.7183 ^ (Table_ki(0, 4) - Table_ki(0, 5) * 1000 / 8.314 / (CDbl(Temp.Text) + 273.15)), "Scientific")
        ElseIf Monomer.Text = "St" And (Initiator.Text = "EtCliB" Or Initiator.Text = "EtBriB") Then
            ki.Text = Format(2.7183 ^ (Table_ki(0, 2) - Table_ki(0, 3) * 1000 / 8.314 / (CDbl(Temp.Text) + 273.15)), "Scientific")
        ElseIf Monomer.Text = "MA" And (Initiator.Text = "PECl" Or Initiator.Text = "PEBr") Then
            ki.Text = Format(2.7183 ^ (Table_ki(1, 6) - Table_ki(1, 7) * 1000 / 8.314 / (CDbl(Temp.Text) + 273.15)), "Scientific")
        ElseIf Monomer.Text = "MA" And (Initiator.Text = "MClP" Or Initiator.Text = "MBrP") Then
            ki.Text = Format(2.7183 ^ (Table_ki(1, 4) - Table_ki(1, 5) * 1000 / 8.314 / (CDbl(Temp.Text) + 273.15)), "Scientific")
        ElseIf Monomer.Text = "MA" And (Initiator.Text = "EtCliB" Or Initiator.Text = "EtBriB") Then
            ki.Text = Format(2.7183 ^ (Table_ki(1, 2) - Table_ki(1, 3) * 1000 / 8.314 / (CDbl(Temp.Text) + 273.15)), "Scientific")
        ElseIf Monomer.Text = "MMA" And (Initiator.Text = "PECl" Or Initiator.Text = "PEBr") Then
            ki.Text = Format(2.7183 ^ (Table_ki(2, 6) - Table_ki(2, 7) * 1000 / 8.314 / (CDbl(Temp.Text) + 273.15)), "Scientific")
        ElseIf Monomer.Text = "MMA" And (Initiator.Text = "MClP" Or Initiator.Text = "MBrP") Then
            ki.Text = Format(2.7183 ^ (Table_ki(2, 4) - Table_ki(2, 5) * 1000 / 8.314 / (CDbl(Temp.Text) + 273.15)), "Scientific")
        ElseIf Monomer.Text = "MMA" And (Initiator.Text = "EtCliB" Or Initiator.Text = "EtBriB") Then
            ki.Text = Format(2.7183 ^ (Table_ki(2, 2) - Table_ki(2, 3) * 1000 / 8.314 / (CDbl(Temp.Text) + 273.15)), "Scientific")
        End If
        ' Table_ATRP groups its rows in threes per ligand: row DNL*3 feeds activation, DNL*3+1
        ' deactivation and DNL*3+2 the equilibrium constant. Ligand index 2, for instance, reads
        ' rows 6, 7 and 8. Each value is multiplied by the chosen solvent's column in
        ' Table_SolventEffect and divided by row 2 of the same column, so solvent index 2 gives a
        ' factor of exactly 1.
        If Solvent.SelectedIndex > -1 Then


            ' The temperature factor (T - 25)/15 + 1 equals 1 at 25 and 4 at 70. The factor used
            ' for deactivation and equilibrium, (T - 25)/30 + 1, equals 2.5 at 70. At 10 the
            ' activation factor is 0, and below that it turns negative.
            kact0.Text = Format(Table_ATRP(DNL * 3, DNI) * ((CDbl(Temp.Text) - 25) / 15 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 0) / Table_SolventEffect(2, 0), "Scientific")

            kdeact0.Text = Format(Table_ATRP(DNL * 3 + 1, DNI) * ((CDbl(Temp.Text) - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 1) / Table_SolventEffect(2, 1), "Scientific")

            KATRP0.Text = Format(Table_ATRP(DNL * 3 + 2, DNI) * ((CDbl(Temp.Text) - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 2) / Table_SolventEffect(2, 2), "Scientific")


            ' The same three formulas again, but with the monomer-specific column DAI in place of
            ' the initiator column DNI.
            kact.Text = Format(Table_ATRP(DNL * 3, DAI) * ((CDbl(Temp.Text) - 25) / 15 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 0) / Table_SolventEffect(2, 0), "Scientific")

            kdeact.Text = Format(Table_ATRP(DNL * 3 + 1, DAI) * ((CDbl(Temp.Text) - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 1) / Table_SolventEffect(2, 1), "Scientific")

            KATRP.Text = Format(Table_ATRP(DNL * 3 + 2, DAI) * ((CDbl(Temp.Text) - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 2) / Table_SolventEffect(2, 2), "Scientific")


        End If
    End Sub
    ''' <summary>
    ''' Same as the temperature handler, except that kdc and ki are not recomputed. A temperature
    ''' box that holds no number leaves every value as it was.
    ''' </summary>
    Private Sub Solvent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Solvent.SelectedIndexChanged
        Dim DNP As Integer = Monomer.SelectedIndex
        Dim DNL As Integer = Ligand.SelectedIndex
        Dim DNI As Integer = Initiator.SelectedIndex
        Dim DAI As Integer = Initiator.SelectedIndex

        If DNP = -1 Then
            DNP = 0
        End If
        If DNI = -1 Then
            DNI = 0
            DAI = 0
        End If
        If DNL = -1 Then
            DNL = 0
        End If
        Dim Ap, Ep As Short

        If Monomer.Text = "St" Then
            Ap = 18
            Ep = 33
            DAI = 12
        ElseIf Monomer.Text = "MMA" Then
            Ap = 15
            Ep = 22
            DAI = 17
        ElseIf Monomer.Text = "MA" Then
            Ap = 17
            Ep = 18
            DAI = 13
        ElseIf Monomer.Text = "nBA" Then
            Ap = 17
            Ep = 18
            DAI = 9
        ElseIf Monomer.Text = "HEMA" Then
            Ap = 16
            Ep = 22
            DAI = 17
        End If
        ' Because this handler also refreshes kp, changing the solvent makes kp follow the monomer
        ' selected at that moment, even if the temperature was not touched.
        If Temp.SelectedIndex > -1 And IsNumeric(Temp.Text) Then
            kp.Text = Format(2.7183 ^ (Ap - Ep * 1000 / 8.314 / (CDbl(Temp.Text) + 273.15)), "Scientific")
        End If

        If Solvent.SelectedIndex > -1 And IsNumeric(Temp.Text) Then


            kact0.Text = Format(Table_ATRP(DNL * 3, DNI) * ((CDbl(Temp.Text) - 25) / 15 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 0) / Table_SolventEffect(2, 0), "Scientific")

            kdeact0.Text = Format(Table_ATRP(DNL * 3 + 1, DNI) * ((CDbl(Temp.Text) - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 1) / Table_SolventEffect(2, 1), "Scientific")

            KATRP0.Text = Format(Table_ATRP(DNL * 3 + 2, DNI) * ((CDbl(Temp.Text) - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 2) / Table_SolventEffect(2, 2), "Scientific")


            kact.Text = Format(Table_ATRP(DNL * 3, DAI) * ((CDbl(Temp.Text) - 25) / 15 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 0) / Table_SolventEffect(2, 0), "Scientific")

            kdeact.Text = Format(Table_ATRP(DNL * 3 + 1, DAI) * ((CDbl(Temp.Text) - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 1) / Table_SolventEffect(2, 1), "Scientific")

            KATRP.Text = Format(Table_ATRP(DNL * 3 + 2, DAI) * ((CDbl(Temp.Text) - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 2) / Table_SolventEffect(2, 2), "Scientific")


        End If
    End Sub

    Private Sub M0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M0.SelectedIndexChanged

    End Sub

    Private Sub DPth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPth.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Show opens the About form without blocking, so this handler returns at once and the main
    ''' form stays usable.
    ''' </summary>
    Private Sub About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles About.Click
        AboutATRP.Show()
    End Sub

    Private Sub RMonomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RMonomer.SelectedIndexChanged
        ' The picture is looked up by a resource name equal to the displayed text.
        ' ResourceManager.GetObject returns Nothing when no such resource exists, which clears the
        ' picture.
        RMonomerPic.Image = My.Resources.ResourceManager.GetObject(RMonomer.Text)
        ' Each category is a separate If. For a known category the list is cleared and refilled
        ' with column 1 of that category's recipe table, one item per row, before the list text is
        ' set to the category name. Any other text leaves the list and Procedure unchanged.
        If RMonomer.Text = "Styrene" Then
            RecipeList.Items.Clear()
            For i As Integer = 0 To Table_StRecipe.GetLength(0) - 1
                RecipeList.Items.Add(Table_StRecipe(i, 1))

            Next
            Procedure.Text = "Styrene"
            RecipeList.Text = "Styrene"

        End If
        If RMonomer.Text = "Acrylates" Then
            RecipeList.Items.Clear()
            For i As Integer = 0 To Table_ARecipe.GetLength(0) - 1
                RecipeList.Items.Add(Table_ARecipe(i, 1))

            Next
            Procedure.Text = "The solubility of different poly(acrylates) should be taken into consideration when selecting a solvent for the reaction. In the following series of examples different solvents are indicated."
            RecipeList.Text = "Acrylates"

        End If
        If RMonomer.Text = "Methacrylates" Then
            RecipeList.Items.Clear()
            For i As Integer = 0 To Table_MARecipe.GetLength(0) - 1
                RecipeList.Items.Add(Table_MARecipe(i, 1))

            Next
            Procedure.Text = "Methacrylates"
            RecipeList.Text = "Methacrylates"

        End If
        If RMonomer.Text = "Block Copolymers" Then
            RecipeList.Items.Clear()
            For i As Integer = 0 To Table_BlockRecipe.GetLength(0) - 1
                RecipeList.Items.Add(Table_BlockRecipe(i, 1))

            Next
            Procedure.Text = "The best order of chain extension from (macro)initiators: AN > MMA > MA > Sty. Going from MA to MMA or AN requires halogen exchange (CuCl-based catalyst). In chain extension of Sty with MMA or AN, halogen exchange improves control but not sufficiently. Synthesis of diblock copolymer Poly(styrene-b-t-butyl acrylate)(34) There are a series of chain extensions described in references 32-34 one of which is excerpted below. All polymerization reactions were catalyzed by CuBr/PMDETA. The GPC traces showed relatively clean blocking in most cases, with movement of the entire polymer distribution to higher molecular weights. This confirmed that the end functionality was maintained throughout the reactions. CuBr2 was added to the reactions where lower molecular weight p(tBA) blocks were targeted. On the basis of other results from this laboratory the addition of Cu(II) can slow down the rate of the reaction. In addition, the use of a more polar solvent, such as acetone, can also result in a more controlled reaction through better solvation of both the activator and deactivator. Both of these modifications help to produce polymers with lower polydispersities than those prepared without either the added Cu(II) or the polar solvent. For higher molecular weight p(tBA) blocks, no additional Cu(II) was necessary because decreasing the initiator and catalyst concentrations by dilution functioned in the same manner. Typical run: The macroinitiator and CuBr were added to the flask initially. The flask was sealed with a rubber septum, degassed, backfilled three times with N2, and then left under N2. The monomer and internal standard/solvent were added, and only after dissolution of the macroinitiator was the PMDETA ligand added. Again, an initial sample was removed to measure the initial ratio of monomer and internal standard for comparison against the final ratio. Reactions were run in a thermostated oil bath for the desired amount of time, after which the flask was removed, the final monomer conversion was measured, and the molecular weight analyses were performed. The most important aspect of these polymerizations was the optimization of the catalyst system to obtain the desired molecular weights, while at the same time maintaining reasonable rates of polymerization, resulting in polymers with narrow molecular weight distributions. [tBA]:[MI]:[Cu(I)]:[Cu(II)]:[ PMDETA] = 50:1:0.5:0.025:0.525 plus 25% acetone at 60&Mac176;C for 180 minutes provided 43% conversion and a Mn, th of 3,800 compared to Mn, exp of 3,725."
            RecipeList.Text = "Block Copolymers"

        End If
        If RMonomer.Text = "Others" Then
            RecipeList.Items.Clear()
            For i As Integer = 0 To Table_OthersRecipe.GetLength(0) - 1
                RecipeList.Items.Add(Table_OthersRecipe(i, 1))

            Next
            Procedure.Text = "Other ATRP topics"
            RecipeList.Text = "Others"

        End If
    End Sub


    ''' <summary>
    ''' Overwrites every contact field with fixed text for one group member. Button2, Button3 and
    ''' Button5 do the same with their own values, so no field keeps text from the member shown
    ''' before.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Title.Text = "Endowed University Professor of Natural Sciences"
        Company.Text = "Department of Chemistry, Example University"
        Address.Text = "100 Example Street, Example City, 00000, USA"
        Phone.Text = "555-0101 or 555-0102"
        FAX.Text = "555-0199"
        Email.Text = "member1@research-group.example"
        Website.Text = "Http://research-group.example"

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Title.Text = "Associate Director of Center for Macromolecular Engineering"
        Company.Text = "Department of Chemistry, Example University"
        Address.Text = "100 Example Street, Example City, 00000, USA"
        Phone.Text = "555-0103"
        FAX.Text = "555-0199"
        Email.Text = "member2@research-group.example"
        Website.Text = "Http://research-group.example"
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Title.Text = "ABD Ph.D Student"
        Company.Text = "Department of Chemistry, Example University"
        Address.Text = "100 Example Street, Example City, 00000, USA"
        Phone.Text = "555-0104"
        FAX.Text = "555-0199"
        Email.Text = "member3@research-group.example"
        Website.Text = "Http://research-group.example"
    End Sub

    ''' <summary>
    ''' FAX is set to an empty string, which clears whatever number the previous button left there.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Title.Text = "Associate Professor"
        Company.Text = "Department of Chemistry, Example University"
        Address.Text = "100 Example Street, Example City, 00000, USA"
        Phone.Text = "555-0105"
        FAX.Text = ""
        Email.Text = "member4@research-group.example"
        Website.Text = "http://www.chem-dept.example/groups/associate"

    End Sub


    ''' <summary>
    ''' This handler and each of the link handlers below it passes one fixed web address to
    ''' Process.Start, which opens it with the system's default handler for such addresses.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.chem-dept.example/groups/lab/about/research/01.html")
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        System.Diagnostics.Process.Start("http://www.chem-dept.example/groups/lab/about/research/02.html")
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start("http://www.chem-dept.example/groups/lab/about/research/03.html")
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        System.Diagnostics.Process.Start("http://www.chem-dept.example/groups/lab/about/research/04.html")
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        System.Diagnostics.Process.Start("http://www.chem-dept.example/groups/lab/about/research/05.html")
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        System.Diagnostics.Process.Start("http://www.chem-dept.example/groups/lab/about/research/06.html")
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        System.Diagnostics.Process.Start("http://www.chem-dept.example/groups/lab/about/research/07.html")
    End Sub

    Private Sub LinkLabel9_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        System.Diagnostics.Process.Start("http://www.chem-dept.example/groups/lab/about/research/08.html")
    End Sub

    Private Sub LinkLabel10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        System.Diagnostics.Process.Start("http://www.chem-dept.example/groups/lab/about/research/09.html")
    End Sub

    Private Sub LinkLabel11_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel11.LinkClicked
        System.Diagnostics.Process.Start("http://www.chem-dept.example/groups/lab/about/research/10.html")
    End Sub

    Private Sub LinkLabel12_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel12.LinkClicked
        System.Diagnostics.Process.Start("http://www.chem-dept.example/groups/lab/about/research/11.html")
    End Sub


    ''' <summary>
    ''' Columns 0 to 4 of the selected Table_ligand row fill molecular weight, boiling point,
    ''' density, price and CAS number. The price gets a "$" prefix. With no selection, the boxes
    ''' keep their previous values and the amount below uses them.
    ''' </summary>
    Private Sub CLigand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLigand.SelectedIndexChanged
        If CLigand.SelectedIndex > -1 Then
            LigandMW.Text = Table_ligand(CLigand.SelectedIndex, 0)
            Ligandbp.Text = Table_ligand(CLigand.SelectedIndex, 1)
            LigandDensity.Text = Table_ligand(CLigand.SelectedIndex, 2)
            LigandAldrich.Text = "$" & Table_ligand(CLigand.SelectedIndex, 3)
            LigandCAS.Text = Table_ligand(CLigand.SelectedIndex, 4)
        End If

        ' The amount waits for numbers in the ratio and amount boxes; MonomerDensity, MonomerMW
        ' and the ligand's MW and density must hold numbers too.
        If IsNumeric(LigandRatio.Text) And IsNumeric(MonomerRatio.Text) And IsNumeric(MonomerAmount.Text) Then
            ' Monomer moles are monomer amount*density/MW. Scaling by ligand:monomer ratio gives
            ' ligand moles, and multiplying by ligand MW/density turns that back into a volume.
            ' Example: 10, 0.9 and 100 give 0.09 mol. A 1:100 ratio gives 0.0009 mol, and with MW
            ' 173 and density 0.83 that gives 0.0009*173/0.83 = 0.18759. This must follow the
            ' table lookup so the new ligand's MW and density are used.
            LigandAmount.Text = Format(CDbl(LigandMW.Text) / CDbl(LigandDensity.Text) * (CDbl(LigandRatio.Text) / CDbl(MonomerRatio.Text)) * (CDbl(MonomerAmount.Text) * CDbl(MonomerDensity.Text) / CDbl(MonomerMW.Text)), "0.00000")
        End If
        ' Same by-name resource lookup as the recipe picture; an unknown name clears the image.
        CLigandPic.Image = My.Resources.ResourceManager.GetObject(CLigand.Text)

        If IsNumeric(MonomerConc.Text) And IsNumeric(LigandRatio.Text) And IsNumeric(MonomerRatio.Text) Then
            ' Monomer concentration times the ratio, times 1000. Example: 8 with a 1:100 ratio
            ' gives 8*1/100*1000 = 80.00000.
            LigandConc.Text = Format(CDbl(MonomerConc.Text) * CDbl(LigandRatio.Text) / CDbl(MonomerRatio.Text) * 1000, "0.00000")
        End If
    End Sub

    Private Sub CInitiator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CInitiator.SelectedIndexChanged
        ' MacroRatio is reset to "0" on every selection change, including when the selection is
        ' cleared, before any other value is recomputed.
        MacroRatio.Text = 0
        If CInitiator.SelectedIndex > -1 Then
            ' Same five-column layout as Table_ligand: molecular weight, boiling point, density,
            ' price and CAS number.
            InitiatorMW.Text = Table_initiator(CInitiator.SelectedIndex, 0)
            Initiatorbp.Text = Table_initiator(CInitiator.SelectedIndex, 1)
            InitiatorDensity.Text = Table_initiator(CInitiator.SelectedIndex, 2)
            InitiatorAldrich.Text = "$" & Table_initiator(CInitiator.SelectedIndex, 3)
            InitiatorCAS.Text = Table_initiator(CInitiator.SelectedIndex, 4)


        End If
        If IsNumeric(InitiatorRatio.Text) And IsNumeric(MonomerRatio.Text) And IsNumeric(MonomerAmount.Text) Then
            ' Same volume formula as the ligand amount, using the initiator's MW and density.
            InitiatorAmount.Text = Format(CDbl(InitiatorMW.Text) / CDbl(InitiatorDensity.Text) * (CDbl(InitiatorRatio.Text) / CDbl(MonomerRatio.Text)) * (CDbl(MonomerAmount.Text) * CDbl(MonomerDensity.Text) / CDbl(MonomerMW.Text)), "0.00000")
        End If

        ' Same scaling as the ligand concentration: monomer concentration times initiator:monomer
        ' ratio, times 1000.
        If IsNumeric(MonomerConc.Text) And IsNumeric(InitiatorRatio.Text) And IsNumeric(MonomerRatio.Text) Then
            InitiatorConc.Text = Format(CDbl(MonomerConc.Text) * CDbl(InitiatorRatio.Text) / CDbl(MonomerRatio.Text) * 1000, "0.00000")
        End If
        ' The picture is set last, after all numeric boxes are refreshed, using the initiator's
        ' displayed name as the resource key.
        CInitiatorPic.Image = My.Resources.ResourceManager.GetObject(CInitiator.Text)
    End Sub


    ''' <summary>
    ''' Follows the same sequence as the ligand and initiator handlers: fill properties from the
    ''' selected Table_RA row, then derive volume and concentration from the RA:monomer ratio.
    ''' </summary>
    Private Sub RA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RA.SelectedIndexChanged
        If RA.SelectedIndex > -1 Then
            RAMW.Text = Table_RA(RA.SelectedIndex, 0)
            RAbp.Text = Table_RA(RA.SelectedIndex, 1)
            RADensity.Text = Table_RA(RA.SelectedIndex, 2)
            RAAldrich.Text = "$" & Table_RA(RA.SelectedIndex, 3)
            RACAS.Text = Table_RA(RA.SelectedIndex, 4)

        End If

        If IsNumeric(RARatio.Text) And IsNumeric(MonomerRatio.Text) And IsNumeric(MonomerAmount.Text) Then
            ' The volume uses RAMW and RADensity as just filled, so the selected row must hold
            ' numbers in columns 0 and 2 for CDbl to succeed.
            RAAmount.Text = Format(CDbl(RAMW.Text) / CDbl(RADensity.Text) * (CDbl(RARatio.Text) / CDbl(MonomerRatio.Text)) * (CDbl(MonomerAmount.Text) * CDbl(MonomerDensity.Text) / CDbl(MonomerMW.Text)), "0.00000")
        End If

        If IsNumeric(MonomerConc.Text) And IsNumeric(RARatio.Text) And IsNumeric(MonomerRatio.Text) Then
            ' Concentration uses the same factor of 1000 as the other reagents, so a 1:100 ratio
            ' at monomer concentration 8 again gives 80.00000.
            RAConc.Text = Format(CDbl(MonomerConc.Text) * CDbl(RARatio.Text) / CDbl(MonomerRatio.Text) * 1000, "0.00000")
        End If


    End Sub
End Class
