Imports Microsoft.Office.Interop
Imports atrpsim
Imports atrpsimi


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ATRPHQ
    Inherits System.Windows.Forms.Form

#Region "===========================Component Designer generated code================================="
    ''' <summary>
    ''' The designer writes this container and the control fields in this region, so hand edits made
    ''' here can be lost when the form is regenerated.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The CAS text boxes form one column with one box per reagent name; being Friend, any code in
    ''' the assembly can read or set them, and being WithEvents, methods with a Handles clause on
    ''' them are rewired automatically whenever the field is reassigned.
    ''' </summary>
    Friend WithEvents SolventCAS As System.Windows.Forms.TextBox
    Friend WithEvents RACAS As System.Windows.Forms.TextBox
    Friend WithEvents InitiatorCAS As System.Windows.Forms.TextBox
    Friend WithEvents LigandCAS As System.Windows.Forms.TextBox
    Friend WithEvents Cat2CAS As System.Windows.Forms.TextBox
    Friend WithEvents CatCAS As System.Windows.Forms.TextBox
    Friend WithEvents MonomerCAS As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' The solvent row has its own Aldrich, bp, Density, MW and Amount boxes plus the CSolvent
    ''' combo box, so solvent values follow the same column layout as the other reagents.
    ''' </summary>
    Friend WithEvents SolventAldrich As System.Windows.Forms.TextBox
    Friend WithEvents Solventbp As System.Windows.Forms.TextBox
    Friend WithEvents SolventDensity As System.Windows.Forms.TextBox
    Friend WithEvents SolventMW As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each Amount, MW, Density and bp box exposes its value only as a String through Text, so any
    ''' calculation on these fields must convert the text and decide what happens on empty or
    ''' non-numeric entries.
    ''' </summary>
    Friend WithEvents SolventAmount As System.Windows.Forms.TextBox
    ''' <summary>
    ''' CSolvent, Catalyst, Catalyst2, CInitiator, CLigand and CMonomer are ComboBox fields, so a
    ''' selection change can reach a handler through a Handles clause because they are declared
    ''' WithEvents.
    ''' </summary>
    Friend WithEvents CSolvent As System.Windows.Forms.ComboBox
    Friend WithEvents RAAldrich As System.Windows.Forms.TextBox
    Friend WithEvents InitiatorAldrich As System.Windows.Forms.TextBox
    Friend WithEvents LigandAldrich As System.Windows.Forms.TextBox
    Friend WithEvents Cat2Aldrich As System.Windows.Forms.TextBox
    Friend WithEvents MonomerAldrich As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Aldrich here is a Label, while the per-reagent Aldrich fields are text boxes; they share the
    ''' name stem but differ in type, so code must not treat this one as an entry field.
    ''' </summary>
    Friend WithEvents Aldrich As System.Windows.Forms.Label
    Friend WithEvents RAbp As System.Windows.Forms.TextBox
    Friend WithEvents Initiatorbp As System.Windows.Forms.TextBox
    Friend WithEvents Ligandbp As System.Windows.Forms.TextBox
    Friend WithEvents Cat2bp As System.Windows.Forms.TextBox
    Friend WithEvents Catbp As System.Windows.Forms.TextBox
    Friend WithEvents Monomerbp As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents RADensity As System.Windows.Forms.TextBox
    Friend WithEvents InitiatorDensity As System.Windows.Forms.TextBox
    Friend WithEvents LigandDensity As System.Windows.Forms.TextBox
    Friend WithEvents Cat2Density As System.Windows.Forms.TextBox
    Friend WithEvents CatDensity As System.Windows.Forms.TextBox
    Friend WithEvents MonomerDensity As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents RAMW As System.Windows.Forms.TextBox
    Friend WithEvents InitiatorMW As System.Windows.Forms.TextBox
    Friend WithEvents LigandMW As System.Windows.Forms.TextBox
    Friend WithEvents Cat2MW As System.Windows.Forms.TextBox
    Friend WithEvents CatMW As System.Windows.Forms.TextBox
    Friend WithEvents MonomerMW As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RAAmount As System.Windows.Forms.TextBox
    Friend WithEvents InitiatorAmount As System.Windows.Forms.TextBox
    Friend WithEvents LigandAmount As System.Windows.Forms.TextBox
    Friend WithEvents Cat2Amount As System.Windows.Forms.TextBox
    Friend WithEvents CatAmount As System.Windows.Forms.TextBox
    Friend WithEvents MonomerAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Catalyst and Catalyst2 are separate combo boxes, each paired by name with its own Cat or
    ''' Cat2 boxes in the columns above.
    ''' </summary>
    Friend WithEvents Catalyst2 As System.Windows.Forms.ComboBox
    Friend WithEvents Catalyst As System.Windows.Forms.ComboBox
    Friend WithEvents CInitiator As System.Windows.Forms.ComboBox
    Friend WithEvents CLigand As System.Windows.Forms.ComboBox
    Friend WithEvents CMonomer As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Recipes is a TabPage, while Kinetics, despite its name, is the TabControl itself rather than
    ''' a page.
    ''' </summary>
    Friend WithEvents Recipes As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Procedure and Recipe are RichTextBox controls, so their content can carry formatting:
    ''' reading Text drops it, while Rtf keeps it.
    ''' </summary>
    Friend WithEvents Procedure As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Recipe As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' RMonomer is a different ComboBox from CMonomer, so a choice in one does not change the other
    ''' unless code links them.
    ''' </summary>
    Friend WithEvents RMonomer As System.Windows.Forms.ComboBox
    Friend WithEvents Kinetics As System.Windows.Forms.TabControl
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Button1 to Button3 keep designer default names, so their roles are set only by the handlers
    ''' attached to their Click events.
    ''' </summary>
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Address, Company and Title are single text boxes rather than per-reagent columns, so each
    ''' holds one value for the whole form.
    ''' </summary>
    Friend WithEvents Address As System.Windows.Forms.TextBox
    Friend WithEvents Company As System.Windows.Forms.TextBox
    Friend WithEvents Title As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

#End Region

#Region "===========================Preoperties================================"

    'Recipe database

#End Region

End Class
