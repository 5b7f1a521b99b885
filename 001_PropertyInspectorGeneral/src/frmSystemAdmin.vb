''' <summary>
''' Fills read-only boxes from the shared fields on frmMain and from the saved connection string
''' when the form loads; OK only closes the form.
''' </summary>
Public Class frmSystemAdmin

    Private Sub frmSystemAdmin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows what the program holds about its installation; nothing here can be changed.
        txtDataFolder.Text = frmMain.g_PIGDatabasePath
        ' Takes the second ;-separated part of the connection string and strips its key, so
        ' Provider=P;Data Source=C:\d\PIGData1.accdb shows C:\d\PIGData1.accdb; a string with no ;
        ' throws here.
        txtDatabaseFile.Text = Replace(Split(My.Settings.PIGData1ConnectionString, ";")(1), "Data Source=", "")
        txtCompany.Text = frmMain.g_LicCompanyName
        txtWorkstations.Text = frmMain.g_LicNumLicensedWorkstations
        txtRunsLeft.Text = frmMain.g_LicNumberRuns
        txtExpirationDate.Text = frmMain.g_LicExpirationDate.ToShortDateString
        txtWorkstationID.Text = frmMain.g_LicWorkstationID
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
