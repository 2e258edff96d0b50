''' <summary>
''' Tests of the login form, Form1, driven through its password box and its OK and Cancel buttons.
''' The first test starts the whole application through the VB application class and plays the user
''' from a WinForms timer, because Run keeps the message loop going until the last form closes. The
''' second test changes the Password setting and puts "atrp" back in Finally, which is the value the
''' first test types as correct. The third test checks that Cancel disposes the login and leaves no
''' form open.
''' </summary>
Public Class LoginTests

    <Fact>
    Public Sub OnlyThePasswordAtrpOpensTheMainWindowAndTheProgramRunsOn()
        Dim program As New Global.ATRP.My.MyApplication()
        Dim stage As Integer = 0
        Dim messages As List(Of String) = Nothing
        Dim mainWindowAfterWrongPassword As Boolean = True
        Dim formsWhileRunning As New List(Of Type)
        ' The ticks fire inside the message loop that program.Run starts, so each stage runs on
        ' the UI thread while the application is live. Each tick stops the timer first, so a stage
        ' is not entered again while a click is still waiting on a message box.
        Dim user As New Timer With {.Interval = 100}
        AddHandler user.Tick, Sub()
                                  user.Stop()
                                  stage += 1
                                  If stage = 1 Then
                                      Dim login As Form1 = OpenForms().OfType(Of Form1)().Single()
                                      ' Upper-case ATRP is expected to be refused, so the password
                                      ' check must tell case apart.
                                      login.LoginPsw2.Text = "ATRP"
                                      ' The refusal shows a message box that blocks the click
                                      ' until it is closed, so the click goes through
                                      ' MessagesShownBy, which closes the box and records its
                                      ' text.
                                      messages = MessagesShownBy(Sub() login.LoginOK.PerformClick())
                                      mainWindowAfterWrongPassword = OpenForms().OfType(Of ATRPHQ)().Any()
                                      login.LoginPsw2.Text = "atrp"
                                      login.LoginOK.PerformClick()
                                      ' Restarting the timer gives the second stage a later tick,
                                      ' by which time the main window and, as the asserts expect,
                                      ' the about window are open.
                                      user.Start()
                                  Else
                                      formsWhileRunning.AddRange(OpenForms().Select(Function(f) f.GetType()))
                                      ' Closing every form ends the message loop, so program.Run
                                      ' returns.
                                      CloseAllForms()
                                  End If
                              End Sub
        user.Start()
        Try
            program.Run(New String() {})
        Finally
            user.Dispose()
            ' Closing again in Finally keeps a failed stage from leaving forms open for the tests
            ' that follow.
            CloseAllForms()
        End Try

        Assert.Equal({"Invalid password. Please try again."}, messages)
        Assert.False(mainWindowAfterWrongPassword)
        Assert.Contains(GetType(ATRPHQ), formsWhileRunning)
        Assert.Contains(GetType(AboutATRP), formsWhileRunning)
        Assert.DoesNotContain(GetType(Form1), formsWhileRunning)
    End Sub

    <Fact>
    Public Sub ThePasswordIsTheOneInTheSettings()
        Dim settings = Global.ATRP.My.MySettings.Default
        settings("Password") = "styrene"
        Try
            Dim login As New Form1()
            login.Show()
            login.LoginPsw2.Text = "atrp"
            Dim messages = MessagesShownBy(Sub() login.LoginOK.PerformClick())
            Assert.Equal({"Invalid password. Please try again."}, messages)
            login.LoginPsw2.Text = "styrene"
            login.LoginOK.PerformClick()

            Assert.Contains(GetType(ATRPHQ), OpenForms().Select(Function(f) f.GetType()))
        Finally
            settings("Password") = "atrp"
            CloseAllForms()
        End Try
    End Sub

    <Fact>
    Public Sub CancelClosesTheLogin()
        Dim login As New Form1()
        login.Show()

        login.LoginCancel.PerformClick()

        Assert.True(login.IsDisposed)
        Assert.Empty(OpenForms())
    End Sub

End Class
