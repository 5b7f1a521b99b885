''' <summary>
''' A dialog for renewing a trial: the user enters an activation code, opens a contact web page, or
''' launches a separate licensing program. On load it focuses OK and raises itself above the splash
''' form. OK closes with DialogResult.OK only when SetLicenseKey accepts the typed code; otherwise
''' the dialog stays open for another try.
''' </summary>
Public Class frmTrialRenew

    Private Sub frmTrialRenew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        btnOK.Select()
        ' Pushing the splash back first keeps it from covering this dialog.
        frmSplash.SendToBack()
        Me.BringToFront()
        Me.Activate()
    End Sub

    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtActCode.Paste()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If SetLicenseKey(txtActCode.Text) Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnPaste_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click
        txtActCode.Paste()
    End Sub

    Private Sub btnContactUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactUs.Click
        Dim pi1 As New ProcessStartInfo
        With pi1
            .FileName = "http://www.softwarevendor.example/contact.html"
        End With
        ' The web address is opened through the shell by whatever handler the system assigns.
        Diagnostics.Process.Start(pi1)
    End Sub

    Private Sub btnLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicense.Click
        With Me
            ' The wait cursor is reset on both the failure path and the success path below.
            .Cursor = Cursors.WaitCursor
        End With

        Dim psi As New System.Diagnostics.ProcessStartInfo
        With psi
            .UseShellExecute = True
            ' Joined with the platform's separator: Mono takes the started program's own folder (where
            ' its libraries are) from this path.
            .FileName = IO.Path.Combine(Application.StartupPath, "Software Trial Licensing.exe")
            Try
                ' Start returns without waiting for the program to exit, so the cursor resets
                ' right after launch.
                System.Diagnostics.Process.Start(psi)
            Catch ex As Exception
                MsgBox("Cannot start " & psi.FileName & " program.")
                With Me
                    .Cursor = Cursors.Default
                End With
                Exit Sub
            End Try
        End With

        With Me
            .Cursor = Cursors.Default
        End With

    End Sub
End Class
