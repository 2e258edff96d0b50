''' <summary>
''' What the main window does, driven through its controls as a user would.
''' </summary>
Public Class MainWindowTests
    Inherits MainWindowTest

    <Fact>
    Public Sub AboutButtonOpensTheAboutWindow()
        ' The About button is pressed while the Kinetic Data tab is selected, and the test only
        ' checks that an AboutATRP form is among the open forms.
        main.Kinetics.SelectedTab = main.KineticData
        main.About.PerformClick()

        Assert.Contains(GetType(AboutATRP), OpenForms().Select(Function(f) f.GetType()))
    End Sub

    <Fact>
    Public Sub RecipeGroupsListTheirTitlesAndARecipeShowsItsText()
        ' Choosing a group in RMonomer refills RecipeList with that group's titles: Styrene gives
        ' 10 titles, and index 1 is the low-MW polystyrene recipe.
        main.RMonomer.SelectedItem = "Styrene"
        Assert.Equal(10, main.RecipeList.Items.Count)
        Assert.Equal("Low MW Polystyrene MW 4500", main.RecipeList.Items(1))

        ' Selecting a title fills the recipe, procedure and reference boxes and sets the monomer
        ' picture.
        main.RecipeList.SelectedIndex = 1
        Assert.StartsWith("[St]:[MBP]:[CuBr]:[PMDETA] = 78:1:1:1", main.Recipe.Text)
        Assert.NotEqual("", main.Procedure.Text)
        Assert.Equal("Reference 2", main.References.Text)
        Assert.NotNull(main.RMonomerPic.Image)

        ' Each tuple holds a group name, the number of titles it should list and its first title.
        For Each group In {("Acrylates", 22, "ATRP of Methyl Acrylate"),
                           ("Methacrylates", 16, "ATRP of MMA"),
                           ("Block Copolymers", 4, "Poly(4-VP)-b-P(MMA)"),
                           ("Others", 12, "ATRP of Acrylonitrile")}
            main.RMonomer.SelectedItem = group.Item1
            Assert.Equal(group.Item2, main.RecipeList.Items.Count)
            Assert.Equal(group.Item3, main.RecipeList.Items(0))
        Next
        ' After the loop RMonomer is left on Others, so index 0 is the acrylonitrile recipe.
        main.RecipeList.SelectedIndex = 0
        Assert.StartsWith("AN/BPN/CuBr/bpy = 40:1:0.1:0.3", main.Recipe.Text)
    End Sub

    <Fact>
    Public Sub CalculatorFillsEachReagentAndItsAmountFromTheRatios()
        ' Picking St fills its MW, boiling point, density, price and CAS. MonomerConc comes out as
        ' 0.04321 with the form's starting ratio and amount boxes.
        main.CMonomer.SelectedItem = "St"
        Assert.Equal({"104.15", "145", "0.9", "$21.5/100ml", "100-42-5", "0.04321"},
                     {main.MonomerMW.Text, main.Monomerbp.Text, main.MonomerDensity.Text, main.MonomerAldrich.Text, main.MonomerCAS.Text, main.MonomerConc.Text})

        main.CLigand.SelectedItem = "PMDETA"
        Assert.Equal({"173.3", "$49.9/250mL", "0.04962", "0.23766"}, {main.LigandMW.Text, main.LigandAldrich.Text, main.LigandAmount.Text, main.LigandConc.Text})
        main.CInitiator.SelectedItem = "EtBriB"
        Assert.Equal({"195.06", "0", "0.03178", "0.21605"}, {main.InitiatorMW.Text, main.MacroRatio.Text, main.InitiatorAmount.Text, main.InitiatorConc.Text})
        main.Catalyst.SelectedItem = "Cu(I)Br98%"
        Assert.Equal({"$61.2/500g", "0.03099", "0.21605"}, {main.CatAldrich.Text, main.CatAmount.Text, main.CatConc.Text})
        main.Catalyst2.SelectedItem = "Cu(II)Br2"
        Assert.Equal({"223.35", "0.00483"}, {main.Cat2MW.Text, main.Cat2Amount.Text})
        ' Cat2Conc is compared as a number to 4 places, not as text. The expected 0.021605 is a
        ' tenth of the 0.21605 that CatConc and InitiatorConc show.
        Assert.Equal(0.021605, CDbl(main.Cat2Conc.Text), 4)
        ' RARatio is set before RA is picked, so RA's amount and concentration are computed with
        ' ratio 0.1 when it is selected.
        main.RARatio.Text = "0.1"
        main.RA.SelectedItem = "AscA"
        Assert.Equal({"50-81-7", "0.00380"}, {main.RACAS.Text, main.RAAmount.Text})
        Assert.Equal(0.021605, CDbl(main.RAConc.Text), 4)

        main.CSolvent.SelectedItem = "Acetonitrile"
        Assert.Equal({"41.05", "81.6", "0.786", "37", "75-05-8"},
                     {main.SolventMW.Text, main.Solventbp.Text, main.SolventDensity.Text, main.SolventAldrich.Text, main.SolventCAS.Text})
    End Sub

    <Fact>
    Public Sub CalculatorFillsTheReagentsButLeavesTheAmountsWhileARatioOrAmountBoxIsEmpty()
        ' With the monomer ratio and amount boxes empty, every pick still fills the reagent's
        ' constants, but every amount and concentration box stays empty.
        main.Kinetics.SelectedTab = main.Calculator
        main.MonomerRatio.Text = ""
        main.MonomerAmount.Text = ""
        main.CMonomer.SelectedItem = "St"
        main.CMonomer2.SelectedItem = "MMA"
        main.Catalyst.SelectedItem = "Cu(I)Br98%"
        main.Catalyst2.SelectedItem = "Cu(II)Br2"
        main.CLigand.SelectedItem = "PMDETA"
        main.CInitiator.SelectedItem = "EtBriB"
        main.RA.SelectedItem = "AscA"
        ' Button4 switches the calculator to the macroinitiator branch, as the conversion test
        ' below shows, and Conversion is picked only after it.
        main.Button4.PerformClick()
        main.Conversion.SelectedItem = "50"

        Assert.Equal({"104.15", "100.12", "173.3", "195.06", "50-81-7"}, {main.MonomerMW.Text, main.Monomer2MW.Text, main.LigandMW.Text, main.InitiatorMW.Text, main.RACAS.Text})
        Assert.Equal({"1", "0", "1"}, {main.MonomerConc.Text, main.MolecularWeight.Text, main.MolecularWeight2.Text})
        Assert.Equal({"", "", "", "", "", ""}, {main.CatAmount.Text, main.Cat2Amount.Text, main.LigandAmount.Text, main.InitiatorAmount.Text, main.RAAmount.Text, main.MacroAmount.Text})
        Assert.Equal({"", "", "", "", "", ""}, {main.CatConc.Text, main.Cat2Conc.Text, main.LigandConc.Text, main.InitiatorConc.Text, main.RAConc.Text, main.MacroConc.Text})

        ' MonomerRatio is filled again while LigandRatio is empty; a new ligand pick still leaves
        ' the ligand amount and concentration empty.
        main.MonomerRatio.Text = "200"
        main.LigandRatio.Text = ""
        main.CLigand.SelectedItem = "TPMA"
        Assert.Equal({"", ""}, {main.LigandAmount.Text, main.LigandConc.Text})
    End Sub

    <Fact>
    Public Sub ConversionGivesMnByTheInitiatorOrTheMacroinitiatorBranch()
        main.CMonomer.SelectedItem = "St"
        main.Conversion.SelectedItem = "50"
        ' At 50 % conversion the initiator branch gives 10415, which is 100 times St's MW of
        ' 104.15.
        Assert.Equal(10415.0, CDbl(main.MolecularWeight.Text), 6)

        main.Kinetics.SelectedTab = main.Calculator
        main.Button4.PerformClick()
        ' Button4 sets InitiatorRatio to 0 and fills the macroinitiator amount and concentration.
        Assert.Equal({"0", "2.16035", "0.21605"}, {main.InitiatorRatio.Text, main.MacroAmount.Text, main.MacroConc.Text})
        ' Setting SelectedItem to the value already selected raises no change, so Conversion moves
        ' to 51 and back to make 50 recompute. The macroinitiator branch then gives 20415, which
        ' is 10000 above the initiator branch.
        main.Conversion.SelectedItem = "51"
        main.Conversion.SelectedItem = "50"
        Assert.Equal(20415.0, CDbl(main.MolecularWeight.Text), 6)
    End Sub

    <Fact>
    Public Sub SecondMonomerFeedsTheTargetMolecularWeight()
        main.CMonomer.SelectedItem = "St"
        main.CMonomer2.SelectedItem = "MMA"

        Assert.Equal({"100.12", "$36.3/1L", "0.04694"}, {main.Monomer2MW.Text, main.Monomer2Aldrich.Text, main.Monomer2Conc.Text})
        Assert.Equal(40854.0, CDbl(main.MolecularWeight2.Text), 6)
    End Sub

    <Fact>
    Public Sub RateConstantsFollowMonomerLigandInitiatorTemperatureAndSolvent()
        PickStyreneWithPmdetaAndPebrAt90InMeCN()

        ' The constants show three significant figures in E notation, and with these five picks
        ' the base values (kact0, kdeact0, KATRP0) and the current ones are equal.
        Assert.Equal({"1.18E+03", "1.69E+04", "3.91E-04"}, {main.kp.Text, main.ki.Text, main.kdc.Text})
        Assert.Equal({"4.69E-01", "8.55E+06", "1.05E-07"}, {main.kact0.Text, main.kdeact0.Text, main.KATRP0.Text})
        Assert.Equal({"4.69E-01", "8.55E+06", "1.05E-07"}, {main.kact.Text, main.kdeact.Text, main.KATRP.Text})

        ' Switching the solvent to DMSO changes both the base and the current activation values,
        ' and the two sets stay equal.
        main.Solvent.SelectedItem = "DMSO"
        Assert.Equal({"1.56E+01", "1.69E+07", "1.76E-06"}, {main.kact0.Text, main.kdeact0.Text, main.KATRP0.Text})
        Assert.Equal({"1.56E+01", "1.69E+07", "1.76E-06"}, {main.kact.Text, main.kdeact.Text, main.KATRP.Text})
    End Sub

    <Fact>
    Public Sub RateConstantsWaitForANumberInTheTemperatureBoxAndASolvent()
        PickStyreneWithPmdetaAndPebrAt90InMeCN()

        ' Once the temperature box is empty, none of the later picks recomputes, so kp, ki and
        ' both kact values keep the numbers for MeCN at 90.
        main.Temp.Text = ""
        main.Ligand.SelectedItem = "TPMA"
        main.Initiator.SelectedItem = "PECl"
        main.Monomer.SelectedItem = "MMA"
        main.Solvent.SelectedItem = "DMSO"
        Assert.Equal({"1.18E+03", "1.69E+04", "4.69E-01", "4.69E-01"}, {main.kp.Text, main.ki.Text, main.kact0.Text, main.kact.Text})

        ' After the solvent is cleared with index -1, picking 60 and St recomputes kp (4.40E+02
        ' instead of 1.18E+03). kact keeps its earlier value because no solvent is chosen.
        main.Solvent.SelectedIndex = -1
        main.Temp.SelectedItem = "60"
        main.Monomer.SelectedItem = "St"
        Assert.Equal({"4.40E+02", "4.69E-01"}, {main.kp.Text, main.kact.Text})
    End Sub

    <Fact>
    Public Sub ComonomersGiveReactivityRatiosAndTheAzeotropeOnlyWhenBothAreBelowOne()
        main.CoMonomer1.SelectedItem = "St"
        main.CoMonomer2.SelectedItem = "MMA"
        ' Both ratios are below one, so the azeotrope is shown: (1 − r2)/(2 − r1 − r2) = 0.54/1.02
        ' for monomer 1 and (1 − r1)/(2 − r1 − r2) = 0.48/1.02 for monomer 2.
        Assert.Equal({"0.52", "0.46"}, {main.r1.Text, main.r2.Text})
        Assert.Equal(0.54 / 1.02, CDbl(main.APMonomer1.Text), 12)
        Assert.Equal(0.48 / 1.02, CDbl(main.APMonomer2.Text), 12)

        main.CoMonomer1.SelectedItem = "MA"
        ' MA with MMA gives r2 = 1.91, above one, so both azeotrope boxes are emptied.
        Assert.Equal({"0.504", "1.91", "", ""}, {main.r1.Text, main.r2.Text, main.APMonomer1.Text, main.APMonomer2.Text})

        main.f10.Text = "0.3"
        ' f20 follows f10 as its complement: 1 − 0.3 = 0.7.
        Assert.Equal("0.7", main.f20.Text)
    End Sub

    <Fact>
    Public Sub CopolymerizationWaitsForNumbersInTheRatioAndFractionBoxes()
        main.Kinetics.SelectedTab = main.Copolymerization
        ' With r1 emptied and CoMonomer1 deselected before CoMonomer2 is picked, no azeotrope can
        ' be computed and both boxes stay empty.
        main.r1.Text = ""
        main.CoMonomer1.SelectedItem = "St"
        main.CoMonomer1.SelectedIndex = -1
        main.CoMonomer2.SelectedItem = "MMA"
        Assert.Equal({"", ""}, {main.APMonomer1.Text, main.APMonomer2.Text})

        main.f10.Text = ""
        ' An empty f10 leaves f20 at 0.2 instead of recomputing it, and Generate Plots then writes
        ' nothing at all.
        Assert.Equal("0.2", main.f20.Text)
        Assert.Empty(PrintedBy(Sub() main.CopolymerizationPlots.PerformClick()))
    End Sub

    <Fact>
    Public Sub EachContactButtonFillsTheWholeCard()
        main.Kinetics.SelectedTab = main.ContactUs
        ' card reads all seven boxes again on each call.
        Dim card = Function() {main.Title.Text, main.Company.Text, main.Address.Text, main.Phone.Text, main.FAX.Text, main.Email.Text, main.Website.Text}

        main.Button1.PerformClick()
        Assert.Equal({"Endowed University Professor of Natural Sciences", "Department of Chemistry, Example University", "100 Example Street, Example City, 00000, USA",
                      "555-0101 or 555-0102", "555-0199", "member1@research-group.example", "Http://research-group.example"}, card())
        main.Button5.PerformClick()
        ' Button5's card has an empty FAX, so each button must overwrite every field rather than
        ' leave values from the previous card.
        Assert.Equal({"Associate Professor", "Department of Chemistry, Example University", "100 Example Street, Example City, 00000, USA",
                      "555-0105", "", "member4@research-group.example", "http://www.chem-dept.example/groups/associate"}, card())
        main.Button2.PerformClick()
        Assert.Equal({"Associate Director of Center for Macromolecular Engineering", "555-0103", "555-0199", "member2@research-group.example"},
                     {main.Title.Text, main.Phone.Text, main.FAX.Text, main.Email.Text})
        ' Button2 and Button3 are checked only on the fields that differ between cards.
        main.Button3.PerformClick()
        Assert.Equal({"ABD Ph.D Student", "555-0104", "member3@research-group.example"}, {main.Title.Text, main.Phone.Text, main.Email.Text})
    End Sub

End Class
