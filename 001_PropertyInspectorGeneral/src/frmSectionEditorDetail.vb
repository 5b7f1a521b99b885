Public Class frmSectionEditorDetail
    Private FormMode As String = String.Empty

    ''' <summary>
    ''' FormMode is "Add" or "Edit". Edit starts from the section selected in
    ''' frmSectionEditor.lstboxSections, which the caller has checked.
    ''' </summary>
    Public Overloads Function ShowDialog(ByRef FormMode As String) As DialogResult
        Me.FormMode = FormMode
        If FormMode = "Add" Then
            Me.Text = "Add Section"
            txtSection.Text = String.Empty
        Else
            Me.Text = "Edit Section"
            txtSection.Text = frmSectionEditor.lstboxSections.SelectedItem.ToString
        End If

        Return MyBase.ShowDialog()
    End Function
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim cnt As Integer

        txtSection.Text = Trim(txtSection.Text)

        If IsBlank(txtSection.Text) Then
            MsgBox("Section name cannot be blank.", MsgBoxStyle.Exclamation, "Section")
            txtSection.Select()
            Exit Sub
        End If

        ' The section name is the key of its tab page and of its template and inspection rows, so
        ' another section may not have it.
        For cnt = 0 To frmSectionEditor.lstboxSections.Items.Count - 1
            If StrComp(frmSectionEditor.lstboxSections.Items(cnt).ToString, txtSection.Text, CompareMethod.Text) = 0 _
                And Not (Me.FormMode = "Edit" And cnt = frmSectionEditor.lstboxSections.SelectedIndex) Then
                MsgBox("There is already a section with this name.", MsgBoxStyle.Exclamation, "Section")
                txtSection.Select()
                Exit Sub
            End If
        Next

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
