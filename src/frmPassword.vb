Public Class frmPassword
    ''' <summary>
    ''' Input is trimmed before the check against the password in the configuration file.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        'controlla se password OK
        If Me.txtPassword.Text.Trim() = My.Settings.PasswordAssistenza Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Cancel also returns Abort, the same result as a wrong password.
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub

End Class
