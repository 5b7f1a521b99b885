''' <summary>
''' Checks a user name and password. On a match it closes with DialogResult OK, Cancel closes with
''' Cancel, and any other input leaves the form open for another try.
''' </summary>
Public Class frmSystemAdminLogIn

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Accepts only the database account the program logs on with for its reports (frmReportView).
        If txtUserName.Text = "Admin" And txtPassword.Text = String.Empty Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Invalid user name or password.", MsgBoxStyle.Exclamation, "System Administration")
            ' A failed try clears only the password and puts focus back on the user name, so the
            ' name can be corrected or retyped.
            txtPassword.Text = String.Empty
            txtUserName.Select()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
