''' <summary>
''' Issues trial license keys, stores them in a hidden key file and limits how many can be issued
''' with a counter kept in a password-protected Access table. On load the form reads the counter and
''' closes if it is above 2. Otherwise it looks for comsec1.ccs in the PIG database folder: if the
''' file exists, a stored key is decrypted and shown with editing locked, or defaults are filled in;
''' if it does not exist, an empty hidden file is created and defaults are filled in. Generating or
''' copying a key raises the counter through SendCountToDatabase. Keys are caret-delimited fields
''' encrypted with TripleDES, which btnDecrypt splits back into the form's fields.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' g_PIGDatabasePath is the folder holding comsec1.ccs; the xlic10 string reaches tblCount and
    ''' the PIG string reaches the 000DBVersion table.
    ''' </summary>
    Public g_PIGDatabasePath As String = String.Empty
    Public g_PIGConnectionString As String = String.Empty
    Public g_xlic10ConnectionString As String = String.Empty
    ''' <summary>
    ''' Holds the last line read by GetTrialLicenseKey, so it is Nothing once that read loop ends.
    ''' </summary>
    Dim sLine As String = ""
    ''' <summary>
    ''' Lines of the key file in order; index 0 is treated as the stored key.
    ''' </summary>
    Dim arrText As New ArrayList()
    ''' <summary>
    ''' Issue counter loaded from tblCount and raised by one on each generate or copy.
    ''' </summary>
    Dim iCount As Integer = 0
    Dim strComputerName As String = String.Empty



    ''' <summary>
    ''' Set only after a successful counter write, so later generates and copies in the same form
    ''' instance no longer update tblCount.
    ''' </summary>
    Dim bCountSentToDatabase As Boolean = False


#Region " Load Events of Form "

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Must run first, because the connection strings and folder path used below are empty
        ' until then.
        LoadAppConfig()

        Dim strSQL As String = "SELECT * FROM tblCount"
        Dim objDataAdapter As OleDb.OleDbDataAdapter
        Dim objDataTable As DataTable
        Dim connString As String = Me.g_xlic10ConnectionString + ";Jet OLEDB:Database Password=" + "YOUR_DB_PASSWORD;"

        objDataAdapter = New OleDb.OleDbDataAdapter(strSQL, connString)
        objDataTable = New DataTable()


        Try
            objDataAdapter.Fill(objDataTable)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "error")
        End Try
        ' Only the first row's Count is read, and its string is implicitly converted to Integer.
        iCount = objDataTable.Rows(0)("Count").ToString

        objDataAdapter.Dispose()

        ' A stored count of 3 shows the expiry message and closes the form; counts of 0 to 2
        ' continue.
        If iCount > 2 Then
            MsgBox("The trial period for Property Inspector General has expired. Contact" + _
            vbCrLf + "Northwind Solutions, LLC to obtain a new license.", MsgBoxStyle.OkOnly, "Trial Expired")
            Me.Close()
        Else
            If System.IO.File.Exists(g_PIGDatabasePath + "\comsec1.ccs") Then

                GetTrialLicenseKey()
                ' sLine is always Nothing after GetTrialLicenseKey, so this branch turns on
                ' whether the file's first line is empty.
                If arrText(0) = String.Empty And sLine Is Nothing Then
                    txtWorkstation.Text = My.Computer.Name
                    txtKey.Text = String.Empty
                    txtWorkstationCount.Text = 1
                    txtExecutions.Value = 30
                    datpkrExpDate.Value = DateAdd(DateInterval.Day, 30, Today)
                Else
                    MsgBox("The Trial License Key for this application has already been generated.", MsgBoxStyle.Exclamation, "Software Trial License")
                    Me.txtKey.Text = CStr(arrText(0))

                    Dim decrypted As String = ""
                    Dim dec As New TripleDES
                    decrypted = dec.Decrypt(txtKey.Text.ToString)

                    ' Field order matches btnGenerate: company, workstation count, executions,
                    ' expiry date, workstation name, so index 4 is the workstation.
                    Dim astr = Split(decrypted, "^")
                    txtCompany.Text = astr(0)
                    txtWorkstationCount.Text = astr(1)
                    txtWorkstation.Text = astr(4)

                    ' Locks the form so the key already on record cannot be regenerated or copied
                    ' again.
                    btnCopy.Enabled = False
                    txtKey.Enabled = False
                    txtCompany.Enabled = False
                    txtWorkstation.Enabled = False
                    txtWorkstationCount.Enabled = False
                    btnGenerate.Enabled = False
                End If
            Else
                Dim fs As System.IO.FileStream
                ' Creating the empty file now means the next load takes the existing-file branch.
                fs = System.IO.File.Create(g_PIGDatabasePath + "\comsec1.ccs")
                fs.Close()

                Try
                    ' Hiding the file is best effort; any failure is ignored.
                    System.IO.File.SetAttributes(g_PIGDatabasePath + "\comsec1.ccs", IO.FileAttributes.Hidden)
                Catch
                End Try

                txtWorkstation.Text = My.Computer.Name
                txtWorkstationCount.Text = 1
                txtExecutions.Value = 30
                datpkrExpDate.Value = DateAdd(DateInterval.Day, 30, Today)
            End If
        End If
    End Sub

    Private Sub GetTrialLicenseKey()
        Dim sr As New System.IO.StreamReader(g_PIGDatabasePath + "\comsec1.ccs")
        Do
            sLine = sr.ReadLine
            If Not (sLine Is Nothing) Or sLine = String.Empty Then
                arrText.Add(sLine)
            End If
        Loop Until sLine Is Nothing
        sr.Close()
    End Sub


#End Region


    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        If Trim(txtCompany.Text.ToString) = "" Then
            MsgBox("Company Name is a required field.", MsgBoxStyle.OkOnly, "Software Trial Licensing")
            Exit Sub
        End If

        If Not IsNumeric(txtWorkstationCount.Text.ToString) Then
            MsgBox("Licensed Workstations must be a numeric value.", MsgBoxStyle.OkOnly, "Software Trial Licensing")
            Exit Sub
        End If

        Dim key As String = ""
        Dim sw As System.IO.StreamWriter
        Dim encrypted As String
        ' For example, company Acme, count 1, 30 executions and workstation WS1 give
        ' Acme^1^30^<expiry date>^WS1.
        key = txtCompany.Text.ToString & "^" & txtWorkstationCount.Text.ToString & "^" & txtExecutions.Value & "^" & datpkrExpDate.Value & "^" & txtWorkstation.Text.ToString

        Dim enc As New TripleDES
        encrypted = enc.Encrypt(key)

        ' Appends, so each generation adds a line, while load only shows the first one.
        sw = System.IO.File.AppendText(g_PIGDatabasePath + "\comsec1.ccs")
        sw.WriteLine(encrypted)
        sw.Close()

        iCount += 1
        SendCountToDatabase()

        txtKey.Text = encrypted
        txtKey.Select()

    End Sub

    Private Sub SendCountToDatabase()
        If Not bCountSentToDatabase Then
            Dim cmd As OleDb.OleDbCommand
            Dim connection As OleDb.OleDbConnection = Nothing
            Dim CommandText As String = ""

            Try
                connection = New OleDb.OleDbConnection(Me.g_xlic10ConnectionString + ";Jet OLEDB:Database Password=" + "YOUR_DB_PASSWORD;")
                connection.Open()


                ' The in-memory count is written over the Count column of every row in tblCount.
                CommandText = "UPDATE tblCount SET [Count]=" & iCount
                cmd = New OleDb.OleDbCommand(CommandText, connection)
                cmd.CommandType = CommandType.Text
                cmd.ExecuteNonQuery()

                connection.Close()
                bCountSentToDatabase = True

            Catch ex As Exception
                MsgBox("Error setting counter. " + ex.Message, MsgBoxStyle.OkOnly, "Error")
            End Try
            ' Once the count passes 2, Updated is also set in the PIG database, even if the
            ' tblCount write above failed.
            If iCount > 2 Then

                Try
                    connection = New OleDb.OleDbConnection(Me.g_PIGConnectionString)
                    connection.Open()

                    CommandText = "UPDATE [000DBVersion] SET [Updated]=True"
                    cmd = New OleDb.OleDbCommand(CommandText, connection)
                    cmd.CommandType = CommandType.Text
                    cmd.ExecuteNonQuery()

                    connection.Close()

                Catch ex As Exception
                    MsgBox("Error setting counter. " + ex.Message, MsgBoxStyle.OkOnly, "Error")
                End Try
            End If

            connection.Dispose()

        End If
    End Sub

    Private Sub btnDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecrypt.Click
        Dim decrypted As String = ""
        Dim dec As New TripleDES
        decrypted = dec.Decrypt(txtKey.Text.ToString)

        Dim astr = Split(decrypted, "^")
        txtCompany.Text = astr(0)
        txtWorkstationCount.Text = astr(1)
        ' The split strings are implicitly converted to the control's numeric value and to a Date.
        txtExecutions.Value = astr(2)
        datpkrExpDate.Value = astr(3)
        txtWorkstation.Text = astr(4)

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Disposing the form closes it without the Close path used on expiry.
        Me.Dispose()
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        If Me.txtKey.Text = String.Empty Then
            MsgBox("Trial License Key field is blank.  Please generate a key before copying.", MsgBoxStyle.OkOnly, "Copy License Key")
        Else
            Me.txtKey.Copy()
            ' Copying also counts as an issue, so generating and then copying adds 2 in memory,
            ' but only the first successful write reaches tblCount.
            iCount += 1
            SendCountToDatabase()
        End If
    End Sub

    Private Sub btnContactUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactUs.Click
        Dim startInfo As New ProcessStartInfo()

        With startInfo
            .FileName = "http://www.northwindsolutions.example/contact.html"
        End With

        ' Opens the contact page with the system's default handler.
        Process.Start(startInfo)

    End Sub

End Class
