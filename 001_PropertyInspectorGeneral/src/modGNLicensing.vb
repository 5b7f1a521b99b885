Imports System
Imports System.Data
Imports System.Data.OleDb
Module modGNLicensing
    'WARNING: Changing anything concerning licensing in any way will void your license and may
    '         cause your workstation not to function correctly.

    'Message Boxes in these modules/subs should use vbApplicationModal so the user can't move the window.

    'PURPOSE: Sets the access file name
    Public Sub SetLicDBPath()
        frmMain.g_LicDBPath = frmMain.g_PIGDatabasePath & "\xlic10.accdb"
    End Sub

    'PURPOSE: Loads the Software Licensing information into the Global variables.
    Public Sub LoadLicenseInfo() 'Loads the License info from the Database.

        Try
            Dim strSelect As String = ""
            Dim strFile() As String
            Dim cmdSelect As OleDbCommand 'Access command
            Dim conLicense As OleDbConnection 'Database connection
            Dim reader As OleDbDataReader 'License reader
            Dim strToDecrypt As String 'Decrypted string
            Dim bnEncrypt As TripleDES 'Decrypter

            'Open the connection
            Try
                conLicense = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & frmMain.g_LicDBPath & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
                conLicense.Open()
                'Build select string
                strSelect = "SELECT License FROM tblLicense"
                'Execute Reader
                cmdSelect = New OleDbCommand(strSelect, conLicense)
                reader = cmdSelect.ExecuteReader

            Catch ex As Exception
                MsgBox("Unable to open the license file. Please ensure that the Access Runtime (32-bit) is properly installed.", , "Access Error")
                frmMain.g_LicenseError = True
                Exit Sub

            End Try


            bnEncrypt = New TripleDES
            While reader.Read
                strToDecrypt = bnEncrypt.Decrypt(reader("License").ToString)

                strFile = Split(strToDecrypt, "^")

                Try
                    frmMain.g_LicCompanyName = strFile(0)
                    frmMain.g_LicNumLicensedWorkstations = CInt(strFile(1))
                    frmMain.g_LicNumberRuns = CInt(strFile(2))
                    frmMain.g_LicExpirationDate = CDate(strFile(3))
                    frmMain.g_SecCodeWorkstationName = strFile(4)

                Catch ex As Exception
                    MsgBox("No Software License information on file.", , Nothing)
                End Try
            End While

            conLicense.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Public Function SetLicenseKey(ByVal strLicenseValue As String) As Boolean 'If new Key entered, then Update Database.  Format:  Company Name^# of Workstations^# of Runs^Expiration Date^(Workstation Name)

        Dim strFile() As String 'Split string from the customer entry
        Dim strDecrypted As String
        'Decrypt the license key passed in
        Dim bnEncrypt As TripleDES = New TripleDES

        strDecrypted = bnEncrypt.Decrypt(strLicenseValue)
        'Check value submitted in Description.
        If InStr(strDecrypted, "^", CompareMethod.Text) <= 0 Or InStr(strDecrypted, "^", CompareMethod.Text) >= Len(strDecrypted) Then
            MsgBox("You have entered an invalid key.  Please check the key again or contact Sample Software Co. for assistance.", , "Enter License Key")
            Return False
        Else
            strFile = Split(strDecrypted, "^")
            If Not IsNumeric(strFile(1)) And strFile.Length = 4 Then
                MsgBox("You have entered an invalid key.  Please check the key again or contact Sample Software Co. for assistance.", , "Enter License Key")
                Return False
            Else
                SendKeyToDatabase(strLicenseValue)

                'Update Global Values
                LoadLicenseInfo()

                MsgBox("License is set for " & frmMain.g_LicNumLicensedWorkstations & " workstation(s).")
                Return True
            End If
        End If

    End Function
    Private Sub SendKeyToDatabase(ByVal strToDecrypt As String)
        Dim strSelect As String = ""
        Dim cmdSelect As OleDbCommand
        Dim conLicense As OleDbConnection

        'Open Database
        conLicense = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & frmMain.g_LicDBPath & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;")
        conLicense.Open()

        'Write the Encrypted License Key into the Database

        'Build update string
        strSelect = "UPDATE tblLicense SET License = ?"

        'Execute the update
        cmdSelect = New OleDbCommand(strSelect, conLicense)
        cmdSelect.CommandType = CommandType.Text
        cmdSelect.Parameters.AddWithValue("@License", If(strToDecrypt, ""))
        cmdSelect.ExecuteNonQuery()

        conLicense.Close()

    End Sub
    Public Sub SubtractLicRun() 'Run this routine when an inspection is opened (to print or edit).
        Dim bnEncrypt As TripleDES = New TripleDES
        Dim strToEncrypt As String = ""

        strToEncrypt = frmMain.g_LicCompanyName & "^" & frmMain.g_LicNumLicensedWorkstations.ToString & "^" & (frmMain.g_LicNumberRuns - 1).ToString & "^" & frmMain.g_LicExpirationDate.ToString & "^" & frmMain.g_SecCodeWorkstationName
        SendKeyToDatabase(bnEncrypt.Encrypt(strToEncrypt))

    End Sub

End Module
