' Keeps a table of licensed workstations in a password-protected Access database reached through
' OLE DB, with every connection built from frmMain.g_LicDBPath. CheckIfLicensedWorkstation
' identifies the machine by MAC address, or by computer name when none is found, then either
' updates the matching row's user, refuses the machine when the license count is used up, or
' inserts a new row. The form lists the rows and deletes checked ones. IDs, names and users are
' stored through TripleDES.Encrypt, and matching depends on Encrypt giving the same output for the
' same input. Workstation rows are stored encrypted, while frmMain globals hold plain values.
Imports System.Data.OleDb

Public Class frmWorkstations

    Private Sub frmWorkstations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Path and license setup run before the grid load, whose connection string reads
        ' frmMain.g_LicDBPath.
        SetLicDBPath()
        LoadLicenseInfo()
        lblNumberWS.Text = CStr(frmMain.g_LicNumLicensedWorkstations)
        LoadWorkstationInfo()
    End Sub

    Private Sub btnEnterLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnterLicense.Click
        ' InputBox returns an empty string on Cancel, and that value is passed on as is.
        Dim strCurrentLicense As String = InputBox("Please enter a valid license key", "Enter License Key")
        SetLicenseKey(strCurrentLicense)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim DeleteProgram As Boolean = False
        Dim grdChosenRows() As Janus.Windows.GridEX.GridEXRow = grdWorkstations.GetCheckedRows()

        If grdChosenRows.Length = 0 Then
            MessageBox.Show("No records selected.", "Delete Workstation", MessageBoxButtons.OK)
            Exit Sub
        End If
        If MsgBox("You are about to delete " & grdWorkstations.GetCheckedRows().Length.ToString & " workstations.  Do you wish to continue?", MsgBoxStyle.YesNo, "Delete Workstation") = MsgBoxResult.Yes Then
            Dim grdRow As Janus.Windows.GridEX.GridEXRow

            Dim encodeDecode As New TripleDES()
            For Each grdRow In grdWorkstations.GetCheckedRows()
                ' The grid holds WorkstationID exactly as stored, which is encrypted, so the
                ' current machine's plain ID is encrypted before comparing.
                If grdRow.Cells("WorkstationID").Value.ToString = encodeDecode.Encrypt(frmMain.g_LicWorkstationID) Then
                    ' Deleting the Workstation that you're currently using.  Program will automatically close
                    If MsgBox("You are about to delete the workstation you are currently using.  If you continue, the application will automatically close.  Do you wish to continue?", MsgBoxStyle.YesNo, "Delete Workstation") = MsgBoxResult.Yes Then
                        ' If the user declines this prompt, only the current workstation's row is
                        ' skipped; the other checked rows are still deleted.
                        DeleteProgram = True
                        Call DeleteWorkstation(grdRow.Cells("WorkstationID").Value.ToString)
                    End If
                Else
                    Call DeleteWorkstation(grdRow.Cells("WorkstationID").Value.ToString)
                End If
            Next
            ' After the current workstation is removed, the app exits instead of reloading the
            ' grid.
            If DeleteProgram = True Then
                Application.Exit()
            Else
                LoadWorkstationInfo()
            End If
        End If
    End Sub

    Private Sub DeleteWorkstation(ByVal WorkstationID As String)
        Dim strSQL As String = ""
        Dim DBConn As OleDbConnection = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & frmMain.g_LicDBPath & ";Jet OLEDB:Database Password=<database-password>;")
        DBConn.Open()

        ' The parameter receives the stored, already-encrypted ID taken from the grid, so it
        ' matches the column directly.
        strSQL = ("DELETE FROM tblWorkstations WHERE WorkstationID = ?")
        Dim command As OleDbCommand = New OleDbCommand(strSQL, DBConn)
        command.CommandType = CommandType.Text
        command.Parameters.AddWithValue("@WorkstationID", WorkstationID)
        command.ExecuteNonQuery()
        DBConn.Close()
    End Sub

    Public Sub LoadWorkstationInfo()
        ' Clearing first keeps a reload after deletes from duplicating rows.
        grdWorkstations.ClearItems()
        Dim strSQL As String = ""
        Dim DBConn As OleDbConnection = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & frmMain.g_LicDBPath & ";Jet OLEDB:Database Password=<database-password>;")
        DBConn.Open()

        strSQL = ("SELECT * FROM tblWorkstations")
        Dim command As OleDbCommand = New OleDbCommand(strSQL, DBConn)
        Dim encodeDecode As New TripleDES()
        Dim DBReader As OleDbDataReader = command.ExecuteReader
        Dim grdRow As Janus.Windows.GridEX.GridEXRow
        Do While DBReader.Read()
            grdRow = grdWorkstations.AddItem
            grdRow.BeginEdit()
            ' The ID is left in its stored form so btnDelete_Click can compare it and pass it
            ' straight to DeleteWorkstation; only the display columns are decrypted.
            grdRow.Cells("WorkstationID").Value = DBReader.Item("WorkstationID").ToString
            grdRow.Cells("WorkstationName").Value = encodeDecode.Decrypt(DBReader.Item("WorkstationName").ToString)
            grdRow.Cells("User").Value = encodeDecode.Decrypt(DBReader.Item("Username").ToString)
            grdRow.EndEdit()
            ' Moving to each new row leaves the last loaded row current.
            grdWorkstations.MoveTo(grdRow)
        Loop

        DBReader.Close()
        DBConn.Close()
    End Sub

    Public Sub CheckIfLicensedWorkstation()
        ' The machine ID is set before anything else, because the loops below and btnDelete_Click
        ' compare against it.
        frmMain.g_LicWorkstationID = GetUniqueID()
        SetLicDBPath()
        LoadLicenseInfo()

        ' Any exception is shown in a message box and leaves g_MaximumWorkstationsReached
        ' unchanged.
        Try
            Dim strSQL As String = ""
            Dim DBConn As OleDbConnection = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & frmMain.g_LicDBPath & ";Jet OLEDB:Database Password=<database-password>;")
            DBConn.Open()

            strSQL = ("SELECT * FROM tblWorkstations")
            Dim command As OleDbCommand = New OleDbCommand(strSQL, DBConn)
            Dim DBReader As OleDbDataReader = command.ExecuteReader

            Dim encodeDecode As New TripleDES()
            Dim strUserName As String = ""

            strUserName = My.User.Name

            Do While DBReader.Read()

                ' Check if you're already in the database
                If frmMain.g_LicNumLicensedWorkstations = 1 And (Not (frmMain.g_SecCodeWorkstationName = String.Empty)) Then
                    If (Not (encodeDecode.Decrypt(DBReader.Item("WorkstationName").ToString) = (frmMain.g_SecCodeWorkstationName))) Then
                        MsgBox("This software is licensed for a different computer.  Application will end.")
                        frmMain.g_MaximumWorkstationsReached = True
                        Exit Sub
                    End If
                End If

                ' Stored IDs are decrypted and compared with the plain ID; the UPDATE below must
                ' instead match the encrypted form held in the column.
                If encodeDecode.Decrypt(DBReader.Item("WorkstationID").ToString) = frmMain.g_LicWorkstationID.ToString Then
                    ' Just update the username
                    Dim UpdateWorkstationSQL As String = "UPDATE tblWorkstations SET " & _
                                     ("Username = ? ") & _
                                     ("WHERE WorkstationID = ?")

                    Dim upcommand As OleDbCommand = New OleDbCommand(UpdateWorkstationSQL, DBConn)
                    upcommand.Parameters.AddWithValue("@Username", encodeDecode.Encrypt(strUserName))
                    upcommand.Parameters.AddWithValue("@WorkstationID", encodeDecode.Encrypt(frmMain.g_LicWorkstationID))
                    upcommand.ExecuteNonQuery()
                    ' A known workstation only has its user refreshed, so it never counts against
                    ' the license limit.
                    DBReader.Close()
                    DBConn.Close()
                    Exit Sub
                End If
            Loop
            DBReader.Close()

            ' A fresh reader is needed because the first one was read to the end and closed.
            strSQL = ("SELECT * FROM tblWorkstations")
            command = New OleDbCommand(strSQL, DBConn)
            DBReader = command.ExecuteReader

            Dim numWorkstations As Integer = 0
            ' Rows are counted one by one, and the limit is hit on the row that makes the count
            ' equal the license count. With 3 licenses and 3 rows, the third row gives 3 >= 3, and
            ' the machine is refused. With 2 rows, the loop ends at 2, and the insert below runs.
            ' An empty table always reaches the insert.
            Do While DBReader.Read()
                numWorkstations = numWorkstations + 1
                If numWorkstations >= (frmMain.g_LicNumLicensedWorkstations) Then
                    MsgBox("The maximum number of licensed workstations has been reached. " & _
                    "Contact Contoso Software, LLC to purchase additional licenses. " & _
                    "The application will now close.")
                    ' Quit the application
                    frmMain.g_MaximumWorkstationsReached = True
                    Exit Sub
                End If
            Loop
            DBReader.Close()

            ' Record does not exist, add new workstation info to database
            Dim AddWorkstationSQL As String = "INSERT INTO tblWorkstations (" & _
                                        "WorkstationID, " & _
                                             "WorkstationName, " & _
                                             "Username) " & _
                         ("VALUES (?, ?, ?)")

            ' The three ? placeholders are filled by position, so the order of these AddWithValue
            ' calls must match the column list.
            Dim addcommand As OleDbCommand = New OleDbCommand(AddWorkstationSQL, DBConn)
            addcommand.Parameters.AddWithValue("@WorkstationID", encodeDecode.Encrypt(frmMain.g_LicWorkstationID.ToString))
            addcommand.Parameters.AddWithValue("@WorkstationName", encodeDecode.Encrypt(My.Computer.Name))
            addcommand.Parameters.AddWithValue("@Username", encodeDecode.Encrypt(strUserName))
            addcommand.ExecuteNonQuery()

            DBConn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The MAC address is preferred, and Trim makes a blank or whitespace-only result fall back to
    ''' the computer name.
    ''' </summary>
    Private Function GetUniqueID() As String
        Dim strUniqueID As String = ""
        strUniqueID = GetMACAddress()
        Debug.Print(strUniqueID)

        If Trim(strUniqueID) = "" Then
            Debug.Print("Getting Computer Name ...")
            strUniqueID = My.Computer.Name
        End If
        Return strUniqueID
    End Function

    Public Function GetMACAddress() As String
        Dim mc As New System.Management.ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim moc As System.Management.ManagementObjectCollection = mc.GetInstances()
        Dim MACAddress As String = ""
        ' Every IP-enabled adapter overwrites the previous one, so the last one enumerated
        ' supplies the address; with none, the result stays empty.
        For Each mo As System.Management.ManagementObject In moc
            If (CBool(mo.Item("IPEnabled"))) Then
                MACAddress = mo.Item("MacAddress").ToString()
            End If
        Next
        Return MACAddress
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult lets a caller that opened the form with ShowDialog see OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
