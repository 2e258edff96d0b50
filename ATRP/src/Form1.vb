Public Class Form1

    Private Sub LoginOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginOK.Click
        ' Only the password of the settings opens the two main forms, then closes this form.
        If LoginPsw2.Text = My.Settings.Password Then
            AboutATRP.Show()
            ATRPHQ.Show()
            Me.Close()
        Else
            MsgBox("Invalid password. Please try again.")
        End If
    End Sub

    Private Sub LoginCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginCancel.Click
        Me.Close()
    End Sub

End Class
