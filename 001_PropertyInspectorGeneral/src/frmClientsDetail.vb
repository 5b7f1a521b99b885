Public Class frmClientsDetail
    Private FormMode As String = String.Empty
    Private tmpClientID As Long = 0
    ''' <summary>
    ''' Load the Client Detail form
    ''' </summary>
    Private Sub frmClientsDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        'Handle the enter key using tab
        gfn_EnterTab(Me)

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' FormMode must be "Add" or "Edit". Edit reads the key from frmClients.tmpClientID, which
    ''' the caller sets before calling.
    ''' </summary>
    Public Overloads Function ShowDialog(ByRef FormMode As String) As DialogResult
        If FormMode = "Add" Then
            ProcessAddLoad()
        ElseIf FormMode = "Edit" Then
            ProcessEditLoad()
        End If
        Return MyBase.ShowDialog()
    End Function
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Cursor = Cursors.WaitCursor
        If Not ValidateForm() Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If Me.FormMode = "Add" Then
            AddRecord()
        Else
            EditRecord()
        End If

        Me.Cursor = Cursors.Default
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub ProcessAddLoad()
        Call ClearFormControls(Me)
        Me.FormMode = "Add"
        Me.Text = "Add Client"
        Me.txtFirstName1.Select()
    End Sub
    Private Sub ProcessEditLoad()
        Call ClearFormControls(Me)
        Me.FormMode = "Edit"
        Me.Text = "Edit Client"

        'Get the client record and populate the form
        Dim oRow As PIGData1DataSet.ClientsRow
        tmpClientID = frmClients.tmpClientID
        oRow = frmMain.PIGData1DataSet.Clients.FindByID(tmpClientID)
        If Not oRow Is Nothing Then
            txtFirstName1.Text = GetDBValue(oRow, "FirstName1")
            txtLastName1.Text = GetDBValue(oRow, "LastName1")
            txtFirstName2.Text = GetDBValue(oRow, "FirstName2")
            txtLastName2.Text = GetDBValue(oRow, "LastName2")
            txtPhone.Text = GetDBValue(oRow, "Phone")
            txtFax.Text = GetDBValue(oRow, "Fax")
            txtEmail.Text = GetDBValue(oRow, "Email")
            txtBillingAddr1.Text = GetDBValue(oRow, "BillingAddr1")
            txtBillingAddr2.Text = GetDBValue(oRow, "BillingAddr2")
            txtBillingCity.Text = GetDBValue(oRow, "BillingCity")
            txtBillingState.Text = GetDBValue(oRow, "BillingState")
            txtBillingZip.Text = GetDBValue(oRow, "BillingZip")
            txtComments.Text = GetDBValue(oRow, "Comments")
        End If

        Me.txtFirstName1.Select()
    End Sub
    Private Sub SetRowFields(ByVal oRow As DataRow)
        oRow("FirstName1") = txtFirstName1.Text
        oRow("LastName1") = txtLastName1.Text
        oRow("FirstName2") = txtFirstName2.Text
        oRow("LastName2") = txtLastName2.Text
        ' The phone box keeps only the digits, as the other client forms show them with a mask.
        oRow("Phone") = txtPhone.Text
        oRow("Fax") = txtFax.Text
        oRow("Email") = txtEmail.Text
        oRow("BillingAddr1") = txtBillingAddr1.Text
        oRow("BillingAddr2") = txtBillingAddr2.Text
        oRow("BillingCity") = txtBillingCity.Text
        oRow("BillingState") = txtBillingState.Text
        oRow("BillingZip") = txtBillingZip.Text
        oRow("Comments") = txtComments.Text
    End Sub
    Private Sub AddRecord()
        Dim oRow As DataRow
        oRow = frmMain.PIGData1DataSet.Clients.NewRow
        SetRowFields(oRow)

        Try
            'Add the new record
            frmMain.PIGData1DataSet.Clients.Rows.Add(oRow)
            'Save the new client information to the database
            frmMain.ClientsTableAdapter.Update(frmMain.PIGData1DataSet.Clients)
            'Accept the changes
            frmMain.PIGData1DataSet.Clients.AcceptChanges()
            ' frmClients writes the new database ID into its grid's current row, so the new row
            ' is made the current one here.
            frmClients.grdEX1.Find(frmClients.grdEX1.RootTable.Columns("ID"), Janus.Windows.GridEX.ConditionOperator.Equal, oRow("ID"), -1, 1)
        Catch ex As Exception
            MsgBox("Add client failed with error: " & ex.Message, MsgBoxStyle.OkOnly, "Add Client")
        End Try
    End Sub
    Private Sub EditRecord()
        Dim oRow As PIGData1DataSet.ClientsRow
        oRow = frmMain.PIGData1DataSet.Clients.FindByID(tmpClientID)
        If oRow Is Nothing Then Exit Sub
        SetRowFields(oRow)
        Try
            'Save the edited client information to the database
            frmMain.ClientsTableAdapter.Update(frmMain.PIGData1DataSet.Clients)
            'Accept the changes
            frmMain.PIGData1DataSet.Clients.AcceptChanges()
        Catch ex As Exception
            MsgBox("Edit client record failed with error: " & ex.Message, MsgBoxStyle.OkOnly, "Edit Client")
        End Try
    End Sub
    Private Function ValidateForm()
        Dim blnProceed As Boolean = True

        ErrorProvider1.Clear()

        ' The client lists show the last name, so it is the one name that must be given.
        If IsBlank(txtLastName1.Text) Then
            'Set the flag to prevent inadvertent save and close
            blnProceed = False
            ErrorProvider1.SetError(txtLastName1, "Last name is required.")
        End If

        Return blnProceed
    End Function

End Class
