''' <summary>
''' Compares the typed password with the one in the settings; a match closes this form, otherwise a
''' message keeps it open.
''' </summary>
Public Class Login

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If LoginPsw.Text = My.Settings.Password Then
            Me.Close()
        Else
            MsgBox("Invalid password. Please try again.")
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

End Class
