' Edits the single company settings record that is shared through frmMain's dataset and table
' adapter. Load fills the Company table and takes its first row if one exists. It copies each
' column into its control and shows the logo when the stored file still exists. Save checks the
' report folder, then either builds a new row or edits the row kept from Load, writes it through
' the adapter and closes with OK. On failure it rolls back the table and keeps the form open. The
' CompanyRow field links the two steps, because the edit branch of Save relies on Load having set
' it whenever the table had a row.
Imports System.IO

Public Class frmCompanyInfo
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by Load when the table already has a row, or by Save when it creates the first one. The
    ''' edit branch in Save uses it without checking, on the assumption that a non-empty table means
    ''' Load has already set it.
    ''' </summary>
    Private CompanyRow As PIGData1DataSet.CompanyRow

    Private Sub frmCompanyInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'This hides certain tabs
        UiTabPage2.TabVisible = False   'Outgoing Email Settings
        UiTabPage3.TabVisible = False   'Company Logo

        'Retrieve the data
        frmMain.CompanyTableAdapter.Fill(frmMain.PIGData1DataSet.Company)

        'See if there is a record. If there is data then load the data.
        'If there is no data then set the cancel button to unselectable
        If frmMain.PIGData1DataSet.Tables("Company").Rows.Count > 0 Then
            ' Only the first row is used. If the table held two rows, Rows(0) would be edited and
            ' the second would never be shown or saved here.
            CompanyRow = CType(frmMain.PIGData1DataSet.Tables("Company").Rows(0), PIGData1DataSet.CompanyRow)

            'The next few lines of code checks to see if the table field has a value in it
            If CompanyRow.IsNull("CoName") = False Then
                CoNameTextBox.Text = CompanyRow.CoName
            Else
                CoNameTextBox.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoContact") = False Then
                txtContactName.Text = CompanyRow.CoContact
            Else
                txtContactName.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoAddr1") = False Then
                CoAddr1TextBox.Text = CompanyRow.CoAddr1
            Else
                CoAddr1TextBox.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoAddr2") = False Then
                CoAddr2TextBox.Text = CompanyRow.CoAddr2
            Else
                CoAddr2TextBox.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoAddr3") = False Then
                CoAddr3TextBox.Text = CompanyRow.CoAddr3
            Else
                CoAddr3TextBox.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoPhone") = False Then
                CoPhoneTextBox.Text = CompanyRow.CoPhone
            Else
                CoPhoneTextBox.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoFax") = False Then
                CoFaxTextBox.Text = CompanyRow.CoFax
            Else
                CoFaxTextBox.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoEmail") = False Then
                CoEmailTextBox.Text = CompanyRow.CoEmail
            Else
                CoEmailTextBox.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoEmail") = False Then
                CoEmailTextBox.Text = CompanyRow.CoEmail
            Else
                CoEmailTextBox.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoWebSite") = False Then
                CoWebSiteTextBox.Text = CompanyRow.CoWebSite
            Else
                CoWebSiteTextBox.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoLicenses") = False Then
                CoLicenses.Text = CompanyRow.CoLicenses
            Else
                CoLicenses.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoEmailServerOut") = False Then
                txtOutgoingServer.Text = CompanyRow.CoEmailServerOut
            Else
                txtOutgoingServer.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoEmailReplyTo") = False Then
                txtReplyToAddr.Text = CompanyRow.CoEmailReplyTo
            Else
                txtReplyToAddr.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoDefaultMsg") = False Then
                txtDefaultMsg.Text = CompanyRow.CoDefaultMsg
            Else
                txtDefaultMsg.Text = String.Empty
            End If

            If CompanyRow.IsNull("CoLogoPath") = False Then
                txtLogoPath.Text = CompanyRow.CoLogoPath
                ' A stored path can point to a file that has since been moved or deleted, and
                ' Image.FromFile would throw on it. Checking first leaves the box empty instead.
                If File.Exists(txtLogoPath.Text) Then
                    picCompanyLogo.Image = Image.FromFile(txtLogoPath.Text)
                Else
                    picCompanyLogo.Image = Nothing    'This clears the image pic box
                End If

            Else
                ' With no stored path the picture box is left as it is, so it keeps whatever image
                ' the designer gave it.
                txtLogoPath.Text = String.Empty
            End If

            'Loads the default options
            If CompanyRow.IsNull("CoDefaultReportType") = False Then
                cboReportType.Text = CompanyRow.CoDefaultReportType
            Else
                cboReportType.Text = String.Empty
            End If
            If CompanyRow.IsNull("CoDefaultOutput") = False Then
                cboReportOutput.Text = CompanyRow.CoDefaultOutput
            Else
                cboReportOutput.Text = String.Empty
            End If

            ' Unlike the text fields, a null flag column does not reset its check box, so the box
            ' keeps its designer state.
            If CompanyRow.IsNull("CoIncludeCover") = False Then
                If CompanyRow.CoIncludeCover = True Then
                    chkIncludeCover.Checked = True
                Else
                    chkIncludeCover.Checked = False
                End If
            End If

            If CompanyRow.IsNull("CoIncludeTOC") = False Then
                If CompanyRow.CoIncludeTOC = True Then
                    chkIncludeTOC.Checked = True
                Else
                    chkIncludeTOC.Checked = False
                End If
            End If
            If CompanyRow.IsNull("CoIncludeIntro") = False Then
                If CompanyRow.CoIncludeIntro = True Then
                    chkIncludeIntro.Checked = True
                Else
                    chkIncludeIntro.Checked = False
                End If
            End If
            If CompanyRow.IsNull("CoIncludeDef") = False Then
                If CompanyRow.CoIncludeDef = True Then
                    chkIncludeDef.Checked = True
                Else
                    chkIncludeDef.Checked = False
                End If
            End If
            If CompanyRow.IsNull("CoIncludeSummary") = False Then
                If CompanyRow.CoIncludeSummary = True Then
                    chkIncludeSummary.Checked = True
                Else
                    chkIncludeSummary.Checked = False
                End If
            End If
            If CompanyRow.IsNull("CoIncludeDisclaimer") = False Then
                If CompanyRow.CoIncludeDisclaimer = True Then
                    chkIncludeDisclaimer.Checked = True
                Else
                    chkIncludeDisclaimer.Checked = False
                End If
            End If

            If CompanyRow.IsNull("CoSaveToFolder") = False Then
                txtSaveToFolder.Text = CompanyRow.CoSaveToFolder
            Else
                txtSaveToFolder.Text = String.Empty
            End If

        Else
            ' With no record there is nothing to fall back to, so the Cancel button cannot be used
            ' and the user is expected to save. That save then takes the insert branch.
            btnCancel.Enabled = False
            cboReportOutput.Text = String.Empty
            cboReportType.Text = String.Empty
        End If  'End of data retrieval if

        'Set the tab index
        UiTab1.SelectedTab = UiTabPage1       'Puts the focus on the Company Information Tab page

        'Set the focus in the first available field
        CoNameTextBox.Focus()
        ' Focus has no effect while the form is not yet shown. Select makes the box the active
        ' control, so it gets focus when the form appears.
        CoNameTextBox.Select()

        ''''''''''''''''''''''''''''''''''''''''''''''
        Me.Cursor = Cursors.Default
        ''''''''''''''''''''''''''''''''''''''''''''''
    End Sub

    Private Sub frmCompanyInfo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The instance is disposed as soon as it closes, so each opening of this form needs a new
        ' instance.
        Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Each way out restores the cursor. ValidateForm resets it on a bad folder, the Catch
        ' block resets it on failure, and on success the form closes.
        Me.Cursor = Cursors.WaitCursor

        ' Only the save-to folder is checked. Every other field is saved as typed, and an empty
        ' field is stored as an empty string.
        If ValidateForm() Then
            'Insert or Updates the record
            Try
                'If there are no records then add the new record to the table
                If frmMain.PIGData1DataSet.Tables("Company").Rows.Count = 0 Then
                    'Create the row
                    CompanyRow = CType(frmMain.PIGData1DataSet.Tables("Company").NewRow(), PIGData1DataSet.CompanyRow)

                    'Add fields to the row according to those found in the table
                    CompanyRow.CoName = CoNameTextBox.Text
                    ' Every column, including the hidden email and logo fields, is written, so a
                    ' new row has no nulls and the next Load fills every control from it.
                    CompanyRow.CoContact = txtContactName.Text
                    CompanyRow.CoAddr1 = CoAddr1TextBox.Text
                    CompanyRow.CoAddr2 = CoAddr2TextBox.Text
                    CompanyRow.CoAddr3 = CoAddr3TextBox.Text
                    CompanyRow.CoPhone = CoPhoneTextBox.Text
                    CompanyRow.CoFax = CoFaxTextBox.Text
                    CompanyRow.CoEmail = CoEmailTextBox.Text
                    CompanyRow.CoWebSite = CoWebSiteTextBox.Text
                    CompanyRow.CoLicenses = CoLicenses.Text
                    CompanyRow.CoEmailServerOut = txtOutgoingServer.Text
                    CompanyRow.CoEmailReplyTo = txtReplyToAddr.Text
                    CompanyRow.CoDefaultMsg = txtDefaultMsg.Text
                    CompanyRow.CoLogoPath = txtLogoPath.Text
                    CompanyRow.CoDefaultReportType = cboReportType.Text
                    CompanyRow.CoDefaultOutput = cboReportOutput.Text

                    'Add the default options
                    If chkIncludeCover.Checked = True Then
                        CompanyRow.CoIncludeCover = True
                    Else
                        CompanyRow.CoIncludeCover = False
                    End If
                    If chkIncludeTOC.Checked = True Then
                        CompanyRow.CoIncludeTOC = True
                    Else
                        CompanyRow.CoIncludeTOC = False
                    End If
                    If chkIncludeIntro.Checked = True Then
                        CompanyRow.CoIncludeIntro = True
                    Else
                        CompanyRow.CoIncludeIntro = False
                    End If
                    If chkIncludeDef.Checked = True Then
                        CompanyRow.CoIncludeDef = True
                    Else
                        CompanyRow.CoIncludeDef = False
                    End If
                    If chkIncludeSummary.Checked = True Then
                        CompanyRow.CoIncludeSummary = True
                    Else
                        CompanyRow.CoIncludeSummary = False
                    End If
                    If chkIncludeDisclaimer.Checked = True Then
                        CompanyRow.CoIncludeDisclaimer = True
                    Else
                        CompanyRow.CoIncludeDisclaimer = False
                    End If
                    CompanyRow.CoSaveToFolder = txtSaveToFolder.Text

                    'Add the row to the table
                    frmMain.PIGData1DataSet.Tables("Company").Rows.Add(CompanyRow)
                Else
                    'Modify the row
                    CompanyRow.BeginEdit()
                    ' Between BeginEdit and EndEdit the column changes are held as a proposed
                    ' version and are committed together at EndEdit.
                    CompanyRow.CoName = CoNameTextBox.Text
                    CompanyRow.CoContact = txtContactName.Text
                    CompanyRow.CoAddr1 = CoAddr1TextBox.Text
                    CompanyRow.CoAddr2 = CoAddr2TextBox.Text
                    CompanyRow.CoAddr3 = CoAddr3TextBox.Text
                    CompanyRow.CoPhone = CoPhoneTextBox.Text
                    CompanyRow.CoFax = CoFaxTextBox.Text
                    CompanyRow.CoEmail = CoEmailTextBox.Text
                    CompanyRow.CoWebSite = CoWebSiteTextBox.Text
                    CompanyRow.CoLicenses = CoLicenses.Text
                    CompanyRow.CoEmailServerOut = txtOutgoingServer.Text
                    CompanyRow.CoEmailReplyTo = txtReplyToAddr.Text
                    CompanyRow.CoDefaultMsg = txtDefaultMsg.Text
                    CompanyRow.CoLogoPath = txtLogoPath.Text
                    CompanyRow.CoDefaultReportType = cboReportType.Text
                    CompanyRow.CoDefaultOutput = cboReportOutput.Text

                    'Add the default options
                    If chkIncludeCover.Checked = True Then
                        CompanyRow.CoIncludeCover = True
                    Else
                        CompanyRow.CoIncludeCover = False
                    End If
                    If chkIncludeTOC.Checked = True Then
                        CompanyRow.CoIncludeTOC = True
                    Else
                        CompanyRow.CoIncludeTOC = False
                    End If
                    If chkIncludeIntro.Checked = True Then
                        CompanyRow.CoIncludeIntro = True
                    Else
                        CompanyRow.CoIncludeIntro = False
                    End If
                    If chkIncludeDef.Checked = True Then
                        CompanyRow.CoIncludeDef = True
                    Else
                        CompanyRow.CoIncludeDef = False
                    End If
                    If chkIncludeSummary.Checked = True Then
                        CompanyRow.CoIncludeSummary = True
                    Else
                        CompanyRow.CoIncludeSummary = False
                    End If
                    If chkIncludeDisclaimer.Checked = True Then
                        CompanyRow.CoIncludeDisclaimer = True
                    Else
                        CompanyRow.CoIncludeDisclaimer = False
                    End If
                    ' The edit branch writes the same columns in the same order as the insert
                    ' branch. A column added to one branch has to be added to the other.
                    CompanyRow.CoSaveToFolder = txtSaveToFolder.Text

                    'Save the row in the table
                    CompanyRow.EndEdit()
                End If

                'Update the data in the table
                frmMain.CompanyTableAdapter.Update(frmMain.PIGData1DataSet.Company)

                'This accepts any changes made
                frmMain.PIGData1DataSet.Company.AcceptChanges()

                'The reports carry the company name read here, so it is read again after the save
                GetCompanyName()

                'Confirm the save
                MsgBox("Company Information saved successfully.", MsgBoxStyle.Information, "Save Company Information")

            Catch ex As Exception
                ' The stack trace is shown first, then a short failure message.
                MsgBox(ex.StackTrace)
                MsgBox("Company Information Update - Failed")
                ' Nothing was saved: the table drops the edits and the form stays open with them.
                frmMain.PIGData1DataSet.Company.RejectChanges()
                ' After RejectChanges a newly added row is removed, so Rows.Count is back to 0 and
                ' the next Save takes the insert branch again. An edited row returns to its loaded
                ' values while the controls keep the user's text.
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

            'Set the modal of the form as save ok
            Me.DialogResult = Windows.Forms.DialogResult.OK
            ' Setting DialogResult tells the caller of ShowDialog that the save succeeded. The
            ' form then closes and, through FormClosed, is disposed.
            Me.Close()
        Else
            'Do nothing
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'Set the modal of the form as cancel
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Cancel writes nothing. Any values typed into the controls are discarded with the form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The only rule is that a non-empty save-to folder must exist. For example, a typed folder
    ''' that is not on disk gives an error icon, a switch to the folder tab and False. An empty box
    ''' passes.
    ''' </summary>
    Private Function ValidateForm()
        Dim IsValid As Boolean

        IsValid = True

        'Clears the error provider
        ErrorProvider1.Clear()

        'Check Save To Folder value
        Dim bFolderFound As Boolean
        ' Directory.Exists returns False for an empty string, which is why the result is only
        ' acted on when the box is not empty.
        bFolderFound = System.IO.Directory.Exists(txtSaveToFolder.Text)

        'Check report output folder
        If txtSaveToFolder.Text <> String.Empty Then
            If bFolderFound = False Then
                ' The error icon is attached to the Browse button beside the box, the control used
                ' to pick a valid folder.
                ErrorProvider1.SetError(btnBrowse, "Folder not found.")
                ' The tab holding the folder box is brought forward first, so that the focus and
                ' selection below land on a visible control.
                UiTab1.SelectedTab = UiTabPage4
                txtSaveToFolder.Focus()
                txtSaveToFolder.SelectAll()
                IsValid = False
                Me.Cursor = Cursors.Default
                Return IsValid
            End If
        End If

        Return IsValid
    End Function

    Private Sub UiTab1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTab1.SelectedTabChanged
        ' Index 0 is the company tab, 1 the outgoing email tab and 2 the logo tab. Any other index
        ' leaves the focus where it is.
        Select Case UiTab1.SelectedIndex
            Case 0
                CoNameTextBox.Focus()
                Exit Select
            Case 1
                txtOutgoingServer.Focus()
                Exit Select
            Case 2
                txtLogoPath.Focus()
                Exit Select
        End Select
    End Sub

    Private Sub btnBrowsePic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePic1.Click
        Dim myImage As Image   'stores the image in memory

        'Get the dialog box
        OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyPictures)
        ' All Files is the first filter and so the default. A non-image file can therefore be
        ' picked, and the Try block below handles it.
        OpenFileDialog1.Filter = "All Files|*.*|JPG Files (*.jpg)|*.jpg|GIF Files(*.gif)|*.gif|Bitmap Files(*.bmp)|*.bmp|PNG Files(*.png)|*.png"

        ' The file name is cleared so the dialog does not open with the previously chosen file
        ' already filled in.
        OpenFileDialog1.FileName = String.Empty

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The current path is kept so it can be put back if the chosen file cannot be loaded
            ' as an image.
            Dim sLogoPath As String = txtLogoPath.Text
            txtLogoPath.Text = OpenFileDialog1.FileName
            ' A file that is not a valid image makes Image.FromFile throw here; the logo shown
            ' and its path are then kept.
            Try
                ' The new image is loaded before the old one is disposed. If loading throws, the
                ' old picture stays in the box untouched.
                myImage = Image.FromFile(txtLogoPath.Text)
                ' The image shown before keeps its file open until it is disposed.
                If picCompanyLogo.Image IsNot Nothing Then picCompanyLogo.Image.Dispose()
                picCompanyLogo.Image = myImage
            Catch ex As Exception
                MsgBox("The selected file is not a picture: " & ex.Message, MsgBoxStyle.Exclamation, "Company Logo")
                txtLogoPath.Text = sLogoPath
            End Try
        End If

        ' The path box is focused whether or not a file was chosen. Its GotFocus handler also
        ' selects the text.
        txtLogoPath.Focus()
        txtLogoPath.SelectAll()
    End Sub

    Private Sub txtOutgoingServer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutgoingServer.GotFocus
        ' Selecting all on focus lets typing replace the whole value instead of inserting into it.
        ' The other GotFocus handlers do the same.
        txtOutgoingServer.SelectAll()
    End Sub

    Private Sub CoNameTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CoNameTextBox.GotFocus
        CoNameTextBox.SelectAll()
    End Sub

    Private Sub txtLogoPath_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLogoPath.GotFocus
        txtLogoPath.SelectAll()
    End Sub


    Private Sub txtContactName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContactName.GotFocus
        txtContactName.SelectAll()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        'This browse a certain directory
        FolderBrowserDialog1.Description = "Select the Folder where you want to save your inspection reports."
        ' RootFolder sets the top of the dialog's tree, so only folders below the user's personal
        ' documents folder can be chosen.
        FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.Personal
        FolderBrowserDialog1.SelectedPath = String.Empty
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            ' If the dialog is cancelled, the folder box keeps its previous value. The chosen
            ' folder is only checked for existence when Save calls ValidateForm.
            txtSaveToFolder.Text = FolderBrowserDialog1.SelectedPath
        End If

        txtSaveToFolder.Focus()
        txtSaveToFolder.SelectAll()
    End Sub
End Class
