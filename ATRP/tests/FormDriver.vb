Imports System.Reflection

''' <summary>
''' Drives the program's forms as a user would, and answers the message boxes that they show.
''' </summary>
Module FormDriver

    ''' <summary>
    ''' Runs the action, closes every message box that it shows and returns the boxes' texts.
    ''' </summary>
    Function MessagesShownBy(ByVal action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim answer As New Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub()
                                    For Each box As Form In OpenForms().Where(Function(f) f.GetType().Name = "MessageBoxForm")
                                        shown.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                        box.Close()
                                    Next
                                End Sub
        answer.Start()
        Try
            action()
        Finally
            answer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>
    ''' Runs the action and returns the lines that it printed to standard output.
    ''' </summary>
    Function PrintedBy(ByVal action As Action) As List(Of String)
        Dim printed As New IO.StringWriter()
        Dim standardOutput As IO.TextWriter = Console.Out
        Console.SetOut(printed)
        Try
            action()
        Finally
            Console.SetOut(standardOutput)
        End Try
        Return printed.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries).ToList()
    End Function

    Function OpenForms() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form)().ToList()
    End Function

    Sub CloseAllForms()
        For Each f As Form In OpenForms()
            f.Close()
        Next
    End Sub

End Module

''' <summary>
''' A test that opens the main window and closes every form when it ends.
''' </summary>
Public MustInherit Class MainWindowTest
    Implements IDisposable

    Protected ReadOnly main As New ATRPHQ()

    Protected Sub New()
        main.Show()
    End Sub

    ''' <summary>The Kinetics conditions St, PMDETA, PEBr, 90 °C and MeCN, each picked in turn.</summary>
    Protected Sub PickStyreneWithPmdetaAndPebrAt90InMeCN()
        main.Monomer.SelectedItem = "St"
        main.Ligand.SelectedItem = "PMDETA"
        main.Initiator.SelectedItem = "PEBr"
        main.Temp.SelectedItem = "90"
        main.Solvent.SelectedItem = "MeCN"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAllForms()
    End Sub

End Class
