''' <summary>
''' Provides a modal dialog for adding or editing one row of the main form's Conditions table and
''' saving it through the shared table adapter. Callers use the ShowDialog overload with "Add" or
''' "Edit", which clears the controls and records the mode. In Edit mode the row is looked up by the
''' ID held on the conditions list form. On OK the form checks the ID and description, then
''' AddRecord or EditRecord writes the row, sends it to the database and closes with OK only on
''' success. A failed save rolls back the table's pending changes and keeps the dialog open.
''' </summary>
Public Class frmConditionsDetail
    Private FormMode As String = String.Empty
    Private tmpConditionID As Long = 0
    ''' <summary>
    ''' Load the Condition Detail form
    ''' </summary>
    Private Sub frmConditionsDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        'Handle the enter key using tab
        gfn_EnterTab(Me)

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The mode string chooses the setup routine, and that routine stores the mode in the FormMode
    ''' field. Any other value skips setup and leaves the field as it was, for example still empty
    ''' on first use. With an empty field, OK then falls through to EditRecord.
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
        ' AddRecord and EditRecord close the form themselves, and a failed save leaves it open.
        If ValidateForm() Then
            If Me.FormMode = "Add" Then
                AddRecord()
            Else
                EditRecord()
            End If
            If Me.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
        Else
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Closing without setting a result makes the modal ShowDialog return Cancel, and no table
        ' changes are made.
        Me.Close()
    End Sub
    Private Sub ProcessAddLoad()
        Call ClearFormControls(Me)
        Me.FormMode = "Add"
        Me.Text = "Add Condition"
        'enable the txtID
        Me.txtID.ReadOnly = False
        Me.txtID.BackColor = Color.White

        'focus the ID
        Me.txtID.Focus()
        Me.txtID.Select()
    End Sub
    Private Sub ProcessEditLoad()
        Call ClearFormControls(Me)
        Me.FormMode = "Edit"
        Me.Text = "Edit Condition"

        'Set the ID for edit
        Me.txtID.ReadOnly = True
        ' The ID is made read-only so the key can't change, which lets EditRecord find the same
        ' row again by txtID.Text.
        Me.txtID.BackColor = Color.LightGray

        'Get the condition record and populate the form
        Dim oRow As PIGData1DataSet.ConditionsRow
        ' The key is read from frmConditions.tmpConditionID, so that form must set it before
        ' opening Edit. If no row matches, the cleared fields stay blank.
        oRow = frmMain.PIGData1DataSet.Conditions.FindByCondID(frmConditions.tmpConditionID)
        If Not oRow Is Nothing Then
            txtID.Text = frmConditions.tmpConditionID
            txtDescription.Text = GetDBValue(oRow, "CondDescription")
            txtDefinition.Text = GetDBValue(oRow, "CondDefinition")
        End If

        Me.txtDescription.Focus()
        txtDescription.Select()
        txtDescription.SelectAll()
    End Sub
    Private Sub AddRecord()
        Dim oRow As DataRow
        oRow = frmMain.PIGData1DataSet.Conditions.NewRow
        oRow("CondID") = txtID.Text
        oRow("CondDescription") = txtDescription.Text
        oRow("CondDefinition") = txtDefinition.Text

        ' After the row is added and sent with Update, AcceptChanges marks it Unchanged so later
        ' updates don't send it again. On any error, RejectChanges drops the new row along with
        ' any other pending edits in the table.
        Try
            'Add the new record
            frmMain.PIGData1DataSet.Conditions.Rows.Add(oRow)
            'Save the new condition information to the database
            frmMain.ConditionsTableAdapter.Update(frmMain.PIGData1DataSet.Conditions)
            'Accept the changes
            frmMain.PIGData1DataSet.Conditions.AcceptChanges()
        Catch ex As Exception
            MsgBox("Add condition failed with error: " & ex.Message, MsgBoxStyle.OkOnly, "Add Condition")
            frmMain.PIGData1DataSet.Conditions.RejectChanges()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub EditRecord()
        Dim oRow As PIGData1DataSet.ConditionsRow
        ' The ID box is read-only in Edit mode, so this finds the row that ProcessEditLoad loaded.
        oRow = frmMain.PIGData1DataSet.Conditions.FindByCondID(txtID.Text)
        oRow.CondDescription = txtDescription.Text
        oRow.CondDefinition = txtDefinition.Text
        Try
            'Save the edited condition information to the database
            frmMain.ConditionsTableAdapter.Update(frmMain.PIGData1DataSet.Conditions)
            'Accept the changes
            frmMain.PIGData1DataSet.Conditions.AcceptChanges()
        Catch ex As Exception
            MsgBox("Edit condition record failed with error: " & ex.Message, MsgBoxStyle.OkOnly, "Edit Condition")
            ' Rolling back restores the row's previous description and definition, so the shared
            ' dataset still matches what is stored.
            frmMain.PIGData1DataSet.Conditions.RejectChanges()
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Function ValidateForm()
        Dim blnProceed As Boolean = True

        ' Both checks run even when the first one fails, so every blank required field gets its
        ' own error marker at once. The definition is allowed to be empty.
        If IsBlank(txtID.Text) Then
            'Set the flag to prevent inadvertent save and close
            blnProceed = False
            ErrorProvider1.SetError(txtID, "ID is required.")
        End If

        If IsBlank(txtDescription.Text) Then
            'Set the flag to prevent inadvertent save and close
            blnProceed = False
            ErrorProvider1.SetError(txtDescription, "Description is required.")
        End If

        Return blnProceed
    End Function

End Class
