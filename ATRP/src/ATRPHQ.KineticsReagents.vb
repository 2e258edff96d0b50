' Code-behind for the ATRPHQ form that recalculates rate constants whenever the monomer, ligand or
' initiator combo box changes, and shows a picture of the chosen item. Each handler first turns
' unselected indexes into 0. It then picks per-monomer constants and a monomer-specific column
' into Table_ATRP. Finally it writes formatted results into text boxes, reading the temperature
' from Temp and the solvent row from Solvent. The handlers share no state with each other: they
' all read Table_ATRP, Table_SolventEffect and Table_ki, and they repeat the same lookup code, so
' a change to one formula has to be made in every handler that computes it.
Partial Public Class ATRPHQ
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region


#Region "Form and object initialization"

#End Region

#Region "ComboBox Select Commands"

    ''' <summary>
    ''' Monomer change updates kp, kact, kdeact, KATRP, ki and the monomer picture; kact0, kdeact0
    ''' and KATRP0 are not touched here, since they are built from the selected initiator column and
    ''' not the monomer one.
    ''' </summary>
    Private Sub Monomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Monomer.SelectedIndexChanged
        ''''''''''Set initial values''''''''''
        Dim Ap, Ep As System.Int16


        Dim MonomerNum As Integer = Monomer.SelectedIndex
        Dim LigandNum As Integer = Ligand.SelectedIndex
        Dim InitiatorNum As Integer = Initiator.SelectedIndex
        Dim InitiatorNum2 As Integer = Initiator.SelectedIndex

        ' A combo box with nothing chosen reports -1, which would be an invalid array index, so it
        ' falls back to 0 and the first ligand rows and initiator column are used until the user
        ' picks.
        If MonomerNum = -1 Then
            MonomerNum = 0
        End If
        If InitiatorNum = -1 Then
            InitiatorNum = 0
            InitiatorNum2 = 0
        End If
        If LigandNum = -1 Then
            LigandNum = 0
        End If
        ''''''Import Parameters for Polymerization''''''''''
        If Monomer.Text = "St" Then
            ' Each branch sets whole-number Int16 constants for kp and replaces InitiatorNum2 with
            ' a fixed Table_ATRP column for that monomer; MMA and HEMA share column 17. For any
            ' other monomer text, Ap and Ep stay 0 and InitiatorNum2 keeps the initiator index.
            Ap = 18
            Ep = 33
            InitiatorNum2 = 12

        ElseIf Monomer.Text = "MMA" Then
            Ap = 15
            Ep = 22
            InitiatorNum2 = 17

        ElseIf Monomer.Text = "MA" Then
            Ap = 17
            Ep = 18
            InitiatorNum2 = 13

        ElseIf Monomer.Text = "nBA" Then
            Ap = 17
            Ep = 18
            InitiatorNum2 = 9

        ElseIf Monomer.Text = "HEMA" Then
            Ap = 16
            Ep = 22
            InitiatorNum2 = 17

        End If
        ' The resource is looked up by the displayed text; with no resource of that name,
        ' GetObject returns Nothing and the picture box is cleared.
        MonomerPic.Image = CType(My.Resources.ResourceManager.GetObject(Monomer.Text), System.Drawing.Image)
        If Temp.SelectedIndex > -1 And IsNumeric(Temp.Text) Then
            ' kp is 2.7183 raised to Ap - Ep*1000/8.314/(T+273.15). For St at 25, that is 18 -
            ' 33000/8.314/298.15 ≈ 4.687, giving about 108.5, which the inner "0.0E0" format
            ' rounds to 1.1E2 before the outer format. An unrecognised monomer gives 2.7183^0 = 1.
            kp.Text = Format(Format(2.7183 ^ (Ap - (Ep * 1000 / 8.314 / (Temp.Text + 273.15))), "0.0E0"), "Scientific")
            ' The three below need a solvent's row of Table_SolventEffect.
            If Solvent.SelectedIndex > -1 Then
                ' Each ligand owns three consecutive Table_ATRP rows, used here for kact, kdeact
                ' and KATRP, so ligand 2 uses rows 6, 7 and 8. The tabulated value is scaled
                ' linearly from 25 degrees, so the factor is 1 at 25 and 2 at 40. It is also
                ' multiplied by the chosen solvent's entry over solvent row 2, so picking solvent
                ' 2 leaves it unchanged.
                kact.Text = Format((Table_ATRP(LigandNum * 3, InitiatorNum2) * ((Temp.Text - 25) / 15 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 0)) / Table_SolventEffect(2, 0), "Scientific")
                ' kdeact and KATRP use a gentler temperature slope of /30: at 55 the factor is 2,
                ' and at 40 it is 1.5.
                kdeact.Text = Format((Table_ATRP(LigandNum * 3 + 1, InitiatorNum2) * ((Temp.Text - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 1)) / Table_SolventEffect(2, 1), "Scientific")
                KATRP.Text = Format((Table_ATRP(LigandNum * 3 + 2, InitiatorNum2) * ((Temp.Text - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 2)) / Table_SolventEffect(2, 2), "Scientific")
            End If
        End If
        ' Chloride and bromide initiators of one type share the same ki columns. Monomers or
        ' initiators not listed here, or a temperature box that holds no number, leave ki showing
        ' its previous value.
        If Not IsNumeric(Temp.Text) Then

        ElseIf Monomer.Text = "St" And (Initiator.Text = "PECl" Or Initiator.Text = "PEBr") Then
            ' Table_ki rows are St 0, MA 1, MMA 2. Each initiator pair uses two adjacent columns:
            ' the first is added, and the second is multiplied by 1000/8.314/(T+273.15) and
            ' subtracted. This is the same exponential shape as kp.
            ki.Text = Format(2.7183 ^ (Table_ki(0, 6) - (Table_ki(0, 7) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "St" And (Initiator.Text = "MClP" Or Initiator.Text = "MBrP") Then
            ki.Text = Format(2.7183 ^ (Table_ki(0, 4) - (Table_ki(0, 5) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "St" And (Initiator.Text = "EtCliB" Or Initiator.Text = "EtBriB") Then
            ki.Text = Format(2.7183 ^ (Table_ki(0, 2) - (Table_ki(0, 3) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MA" And (Initiator.Text = "PECl" Or Initiator.Text = "PEBr") Then
            ki.Text = Format(2.7183 ^ (Table_ki(1, 6) - (Table_ki(1, 7) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MA" And (Initiator.Text = "MClP" Or Initiator.Text = "MBrP") Then
            ki.Text = Format(2.7183 ^ (Table_ki(1, 4) - (Table_ki(1, 5) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MA" And (Initiator.Text = "EtCliB" Or Initiator.Text = "EtBriB") Then
            ki.Text = Format(2.7183 ^ (Table_ki(1, 2) - (Table_ki(1, 3) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MMA" And (Initiator.Text = "PECl" Or Initiator.Text = "PEBr") Then
            ki.Text = Format(2.7183 ^ (Table_ki(2, 6) - (Table_ki(2, 7) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MMA" And (Initiator.Text = "MClP" Or Initiator.Text = "MBrP") Then
            ki.Text = Format(2.7183 ^ (Table_ki(2, 4) - (Table_ki(2, 5) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MMA" And (Initiator.Text = "EtCliB" Or Initiator.Text = "EtBriB") Then
            ki.Text = Format(2.7183 ^ (Table_ki(2, 2) - (Table_ki(2, 3) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        End If
    End Sub

    ''' <summary>
    ''' Ligand change redraws the ligand picture and recomputes both result sets, since every
    ''' Table_ATRP row choice depends on LigandNum. The monomer block is repeated only to obtain
    ''' InitiatorNum2.
    ''' </summary>
    Private Sub Ligand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ligand.SelectedIndexChanged

        Dim Ap, Ep As System.Int16

        Dim MonomerNum As Integer = Monomer.SelectedIndex
        Dim LigandNum As Integer = Ligand.SelectedIndex
        Dim InitiatorNum As Integer = Initiator.SelectedIndex
        Dim InitiatorNum2 As Integer = Initiator.SelectedIndex


        If MonomerNum = -1 Then
            MonomerNum = 0
        End If
        If InitiatorNum = -1 Then
            InitiatorNum = 0
            InitiatorNum2 = 0
        End If
        If LigandNum = -1 Then
            LigandNum = 0
        End If
        ''''''Import Parameters for Polymerization''''''''''
        If Monomer.Text = "St" Then
            Ap = 18
            Ep = 33
            InitiatorNum2 = 12

        ElseIf Monomer.Text = "MMA" Then
            Ap = 15
            Ep = 22
            InitiatorNum2 = 17

        ElseIf Monomer.Text = "MA" Then
            Ap = 17
            Ep = 18
            InitiatorNum2 = 13

        ElseIf Monomer.Text = "nBA" Then
            Ap = 17
            Ep = 18
            InitiatorNum2 = 9

        ElseIf Monomer.Text = "HEMA" Then
            Ap = 16
            Ep = 22
            InitiatorNum2 = 17

        End If
        ''''''''''Find out the pictures of corresponding Ligands'''''''''''
        LigandPic.Image = CType(My.Resources.ResourceManager.GetObject(Ligand.Text), System.Drawing.Image)
        ' This path needs a solvent and a number in the temperature box.
        If Solvent.SelectedIndex > -1 And IsNumeric(Temp.Text) Then
            ' The "0" results use the selected initiator's own Table_ATRP column. With no
            ' initiator chosen, that column is 0.
            kact0.Text = Format((Table_ATRP(LigandNum * 3, InitiatorNum) * ((Temp.Text - 25) / 15 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 0)) / Table_SolventEffect(2, 0), "Scientific")
            kdeact0.Text = Format((Table_ATRP(LigandNum * 3 + 1, InitiatorNum) * ((Temp.Text - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 1)) / Table_SolventEffect(2, 1), "Scientific")
            KATRP0.Text = Format((Table_ATRP(LigandNum * 3 + 2, InitiatorNum) * ((Temp.Text - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 2)) / Table_SolventEffect(2, 2), "Scientific")
            ' These three repeat the formulas above but read the monomer-specific column, so for
            ' St they come from column 12 whatever initiator is selected.
            kact.Text = Format((Table_ATRP(LigandNum * 3, InitiatorNum2) * ((Temp.Text - 25) / 15 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 0)) / Table_SolventEffect(2, 0), "Scientific")
            kdeact.Text = Format((Table_ATRP(LigandNum * 3 + 1, InitiatorNum2) * ((Temp.Text - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 1)) / Table_SolventEffect(2, 1), "Scientific")
            KATRP.Text = Format((Table_ATRP(LigandNum * 3 + 2, InitiatorNum2) * ((Temp.Text - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 2)) / Table_SolventEffect(2, 2), "Scientific")
        End If
    End Sub

    ''' <summary>
    ''' Initiator change redraws the initiator picture, then recomputes ki and both Table_ATRP
    ''' result sets. Its code matches the monomer and ligand handlers, so edits to the formulas have
    ''' to be copied to all three.
    ''' </summary>
    Private Sub Initiator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Initiator.SelectedIndexChanged

        Dim Ap, Ep As System.Int16

        Dim MonomerNum As Integer = Monomer.SelectedIndex
        Dim LigandNum As Integer = Ligand.SelectedIndex
        Dim InitiatorNum As Integer = Initiator.SelectedIndex
        Dim InitiatorNum2 As Integer = Initiator.SelectedIndex


        If MonomerNum = -1 Then
            MonomerNum = 0
        End If
        If InitiatorNum = -1 Then
            InitiatorNum = 0
            InitiatorNum2 = 0
        End If
        If LigandNum = -1 Then
            LigandNum = 0
        End If
        ''''''Import Parameters for Polymerization''''''''''
        If Monomer.Text = "St" Then
            Ap = 18
            Ep = 33
            InitiatorNum2 = 12

        ElseIf Monomer.Text = "MMA" Then
            Ap = 15
            Ep = 22
            InitiatorNum2 = 17

        ElseIf Monomer.Text = "MA" Then
            Ap = 17
            Ep = 18
            InitiatorNum2 = 13

        ElseIf Monomer.Text = "nBA" Then
            Ap = 17
            Ep = 18
            InitiatorNum2 = 9

        ElseIf Monomer.Text = "HEMA" Then
            Ap = 16
            Ep = 22
            InitiatorNum2 = 17

        End If
        ''''''''''Find out the pictures of corresponding initiators'''''''''''
        InitiatorPic.Image = CType(My.Resources.ResourceManager.GetObject(Initiator.Text), System.Drawing.Image)

        ' The empty first branch stops the chain when the temperature box holds no number, so no
        ' later branch tries to add text to 273.15. Combinations not listed fall through and leave
        ' ki as it was.
        If Not IsNumeric(Temp.Text) Then

        ElseIf Monomer.Text = "St" And (Initiator.Text = "PECl" Or Initiator.Text = "PEBr") Then
            ki.Text = Format(2.7183 ^ (Table_ki(0, 6) - (Table_ki(0, 7) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "St" And (Initiator.Text = "MClP" Or Initiator.Text = "MBrP") Then
            ki.Text = Format(2.7183 ^ (Table_ki(0, 4) - (Table_ki(0, 5) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "St" And (Initiator.Text = "EtCliB" Or Initiator.Text = "EtBriB") Then
            ki.Text = Format(2.7183 ^ (Table_ki(0, 2) - (Table_ki(0, 3) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MA" And (Initiator.Text = "PECl" Or Initiator.Text = "PEBr") Then
            ki.Text = Format(2.7183 ^ (Table_ki(1, 6) - (Table_ki(1, 7) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MA" And (Initiator.Text = "MClP" Or Initiator.Text = "MBrP") Then
            ki.Text = Format(2.7183 ^ (Table_ki(1, 4) - (Table_ki(1, 5) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MA" And (Initiator.Text = "EtCliB" Or Initiator.Text = "EtBriB") Then
            ki.Text = Format(2.7183 ^ (Table_ki(1, 2) - (Table_ki(1, 3) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MMA" And (Initiator.Text = "PECl" Or Initiator.Text = "PEBr") Then
            ki.Text = Format(2.7183 ^ (Table_ki(2, 6) - (Table_ki(2, 7) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MMA" And (Initiator.Text = "MClP" Or Initiator.Text = "MBrP") Then
            ki.Text = Format(2.7183 ^ (Table_ki(2, 4) - (Table_ki(2, 5) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        ElseIf Monomer.Text = "MMA" And (Initiator.Text = "EtCliB" Or Initiator.Text = "EtBriB") Then
            ki.Text = Format(2.7183 ^ (Table_ki(2, 2) - (Table_ki(2, 3) * 1000 / 8.314 / (Temp.Text + 273.15))), "Scientific")

        End If
        ' Both sets need a solvent row and a numeric temperature. Without them, all six boxes keep
        ' their earlier values, even though ki above may already have changed.
        If Solvent.SelectedIndex > -1 And IsNumeric(Temp.Text) Then
            kact0.Text = Format((Table_ATRP(LigandNum * 3, InitiatorNum) * ((Temp.Text - 25) / 15 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 0)) / Table_SolventEffect(2, 0), "Scientific")
            kdeact0.Text = Format((Table_ATRP(LigandNum * 3 + 1, InitiatorNum) * ((Temp.Text - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 1)) / Table_SolventEffect(2, 1), "Scientific")
            KATRP0.Text = Format((Table_ATRP(LigandNum * 3 + 2, InitiatorNum) * ((Temp.Text - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 2)) / Table_SolventEffect(2, 2), "Scientific")
            kact.Text = Format((Table_ATRP(LigandNum * 3, InitiatorNum2) * ((Temp.Text - 25) / 15 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 0)) / Table_SolventEffect(2, 0), "Scientific")
            kdeact.Text = Format((Table_ATRP(LigandNum * 3 + 1, InitiatorNum2) * ((Temp.Text - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 1)) / Table_SolventEffect(2, 1), "Scientific")
            KATRP.Text = Format((Table_ATRP(LigandNum * 3 + 2, InitiatorNum2) * ((Temp.Text - 25) / 30 + 1) * Table_SolventEffect(Solvent.SelectedIndex, 2)) / Table_SolventEffect(2, 2), "Scientific")
        End If

    End Sub

#End Region

End Class
