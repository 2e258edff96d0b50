<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LoginPsw2 = New System.Windows.Forms.TextBox()
        Me.Lable1 = New System.Windows.Forms.Label()
        Me.LoginOK = New System.Windows.Forms.Button()
        Me.LoginCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LoginPsw2
        '
        Me.LoginPsw2.Location = New System.Drawing.Point(82, 22)
        Me.LoginPsw2.Name = "LoginPsw2"
        Me.LoginPsw2.Size = New System.Drawing.Size(177, 20)
        Me.LoginPsw2.TabIndex = 0
        '
        'Lable1
        '
        Me.Lable1.AutoSize = True
        Me.Lable1.Location = New System.Drawing.Point(26, 25)
        Me.Lable1.Name = "Lable1"
        Me.Lable1.Size = New System.Drawing.Size(53, 13)
        Me.Lable1.TabIndex = 1
        Me.Lable1.Text = "Password"
        '
        'LoginOK
        '
        Me.LoginOK.Location = New System.Drawing.Point(82, 62)
        Me.LoginOK.Name = "LoginOK"
        Me.LoginOK.Size = New System.Drawing.Size(58, 24)
        Me.LoginOK.TabIndex = 2
        Me.LoginOK.Text = "OK"
        Me.LoginOK.UseVisualStyleBackColor = True
        '
        'LoginCancel
        '
        Me.LoginCancel.Location = New System.Drawing.Point(184, 62)
        Me.LoginCancel.Name = "LoginCancel"
        Me.LoginCancel.Size = New System.Drawing.Size(58, 24)
        Me.LoginCancel.TabIndex = 3
        Me.LoginCancel.Text = "Cancel"
        Me.LoginCancel.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 98)
        Me.Controls.Add(Me.LoginCancel)
        Me.Controls.Add(Me.LoginOK)
        Me.Controls.Add(Me.Lable1)
        Me.Controls.Add(Me.LoginPsw2)
        Me.Name = "Form1"
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LoginPsw2 As System.Windows.Forms.TextBox
    Friend WithEvents Lable1 As System.Windows.Forms.Label
    Friend WithEvents LoginOK As System.Windows.Forms.Button
    Friend WithEvents LoginCancel As System.Windows.Forms.Button

End Class
