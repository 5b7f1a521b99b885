' Collects a client and an inspection address before a new inspection is opened. On load it fills
' the shared Clients table on frmMain if that table is empty and binds the combo to it. Leaving
' the combo looks up the chosen ID, copies the client's details into this form and records whether
' the lookup matched. Create runs ValidateForm, then writes the selection into frmMain globals and
' into frmInspectionGeneral in "New" mode, and closes with OK.
Imports System.Windows.Forms.Control

Public Class frmPromptNewInspectionClient

    ''' <summary>
    ''' Only the combo's LostFocus lookup sets this, and ValidateForm rejects the client while it is
    ''' False, so a typed name that matches no row cannot pass.
    ''' </summary>
    Private bClientValidated As Boolean = False

    Private Sub frmNewInspectionClientPrompt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        gfn_EnterTab(Me)
        ' Filling only when the table is empty reuses rows that are already loaded.
        If frmMain.PIGData1DataSet.Clients.Rows.Count = 0 Then frmMain.ClientsTableAdapter.Fill(frmMain.PIGData1DataSet.Clients)
        cboClients.SetDataBinding(frmMain.PIGData1DataSet, "Clients")
        ' This placeholder string is compared in ValidateForm and in LostFocus, so all three
        ' places must stay in step.
        cboClients.Text = "Select Client (Last Name)"
        ' This is checked after the fill, so a table that is still empty ends the dialog with
        ' Cancel.
        If frmMain.PIGData1DataSet.Clients.Rows.Count = 0 Then
            MsgBox("No client records have been set up.  You have to set up client records " & vbNewLine & "before you can create new inspection reports.", MsgBoxStyle.OkOnly, "Open Inspection")
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        If ValidateForm() Then
            frmMain.g_SelectedClientID = cboClients.Value
            frmMain.g_OpenInspectionAddress = txtAddr1.Text
            frmInspectionGeneral.FormMode = "New"
            frmInspectionGeneral.txtClientID.Value = frmMain.g_SelectedClientID
            frmInspectionGeneral.cboClients.Text = cboClients.Text
            frmInspectionGeneral.txtFirstName.Text = txtFirstName.Text
            frmInspectionGeneral.txtPhone1.Text = txtPhone1.Text
            frmInspectionGeneral.txtAddr1.Text = txtAddr1.Text
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Every check runs, so each failing control gets its error. The last failing check sets focus,
    ''' so a blank address outranks a client error.
    ''' </summary>
    Private Function ValidateForm()
        ValidateForm = True
        ErrorProvider1.Clear()
        ' When bClientValidated is False, the later "not valid" check overwrites this message.
        If cboClients.Text = "Select Client (Last Name)" Then
            ValidateForm = False
            ErrorProvider1.SetError(cboClients, "Client selection is required.")
            cboClients.Select()
        End If
        If IsBlank(cboClients.Text) Then
            ValidateForm = False
            ErrorProvider1.SetError(cboClients, "Client selection is required.")
            cboClients.Select()
        End If
        If Not bClientValidated Then
            ValidateForm = False
            ErrorProvider1.SetError(cboClients, "Client selection not valid.")
            cboClients.Select()
        End If
        If IsBlank(txtAddr1.Text) Then
            ValidateForm = False
            ErrorProvider1.SetError(txtAddr1, "Address is required.")
            txtAddr1.Select()
        End If
    End Function

    Private Sub cboClients_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClients.LostFocus
        ' Leaving either of these texts does not change bClientValidated.
        If cboClients.Text <> "Multi-Col Combo" And cboClients.Text <> "Select Client (Last Name)" Then
            Dim crClientRow As PIGData1DataSet.ClientsRow
            ' The lookup uses the combo's Value, not its text. A miss resets the flag.
            crClientRow = frmMain.PIGData1DataSet.Clients.FindByID(cboClients.Value)
            If Not crClientRow Is Nothing Then
                txtFirstName.Text = GetDBValue(crClientRow, "FirstName1")
                txtClientID.Value = GetDBValue(crClientRow, "ID")
                txtPhone1.Text = GetDBValue(crClientRow, "Phone")
                bClientValidated = True
                txtAddr1.Select()
            Else
                bClientValidated = False
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cboClients_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClients.ValueChanged
        ' Any new value moves focus to the address with its text selected, so typing replaces it.
        txtAddr1.SelectAll()
        txtAddr1.Focus()
    End Sub
End Class
