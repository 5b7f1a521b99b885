' Packs the application's Access database file into a zip archive in a folder the user picks, or
' unpacks such an archive and puts its database in place of the live one. The two option buttons
' switch the form between modes, enabling the matching browse button and folder box, and
' ValidateForm checks the inputs before btnOK_Click runs either path. Both paths find the database
' folder by passing the saved connection string to GetDBPathFromConnectionString. A restore stages
' the archive in a Restore subfolder and keeps a copy of the current database before overwriting
' it, and each success clears the text boxes for another run.
Imports System.IO
Imports Ionic.Zip
Public Class frmBackupRestore
    ''' <summary>
    ''' Checking rdoBackup here raises its CheckedChanged handler, which sets up the controls for
    ''' backup mode.
    ''' </summary>
    Private Sub frmBackupRestore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        rdoBackup.Checked = True
        txtFileName.Text = String.Empty
        txtFolder.Text = String.Empty
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub frmBackupRestore_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Does nothing unless ValidateForm passes; the rdoBackup state then picks the backup branch,
    ''' and every other case goes to the restore branch.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ErrorProvider1.Clear()
        If ValidateForm() Then
            '****************************************
            '*** BACKUP SECTION *********************
            '****************************************
            If rdoBackup.Checked Then
                Dim sNewBackupFile As String
                Dim sOldFile As String
                Dim bFileExists As Boolean

                ' The ".zip" extension is always appended, so the user types only the base name;
                ' for example, folder "D:\Saves" and name "May" give "D:\Saves\May.zip", and a
                ' folder that already ends in a backslash gets no second one.
                sNewBackupFile = txtFolder.Text & If(txtFolder.Text.EndsWith("\"), "", "\") & txtFileName.Text & ".zip"
                bFileExists = File.Exists(sNewBackupFile)
                If bFileExists = True Then
                    ' Any answer but Yes returns at once, leaving the existing archive and the
                    ' form as they are.
                    Dim yn As Integer = 0
                    yn = MsgBox("Backup file " & sNewBackupFile & " already exists.  Overwrite it?", vbYesNo, "File Already Exists")
                    If yn = vbYes Then
                        ' The old backup is deleted only when the database is there to replace it.
                        If File.Exists(GetDBPathFromConnectionString(My.Settings.PIGData1ConnectionString) & "\" & "PIGData1.accdb") Then File.Delete(sNewBackupFile)
                    Else
                        Exit Sub
                    End If
                End If
                Try
                    'create backup file
                    Using zip As ZipFile = New ZipFile(sNewBackupFile, Console.Out)
                        sOldFile = GetDBPathFromConnectionString(My.Settings.PIGData1ConnectionString) & "\" & "PIGData1.accdb"
                        bFileExists = File.Exists(sOldFile)
                        If bFileExists = True Then
                            ' The empty directory argument stores the database at the archive
                            ' root, which is where the restore path later looks for it after
                            ' extraction.
                            zip.AddFile(sOldFile, "")
                        Else
                            MsgBox("Property Inspector General database file not found.", , "Error")
                            ' Returns before Save, so no new archive is written, and an existing
                            ' one was not deleted.
                            Exit Sub
                        End If
                        zip.Save()
                    End Using
                    MsgBox("Backup successfully completed.", , "Backup")
                    txtFileName.Text = String.Empty
                    txtFolder.Text = String.Empty
                    txtFileName.Select()
                    Me.Cursor = Cursors.Default
                Catch ex As Exception
                    MsgBox("Backup ended with error: " & ex.Message, , "Backup Error")
                    Exit Sub
                End Try
            Else
                '****************************************
                '*** RESTORE SECTION ********************
                '****************************************
                If rdoRestore.Checked Then
                    Dim yn As Integer = 0

                    yn = MsgBox("The restore option replaces the entire Property Inspector Database with the " & vbCrLf & _
                                "one in the selected Restore File. Are you sure you want to restore?", vbYesNo, "Restore")
                    If yn = vbNo Then
                        Exit Sub
                    End If
                End If

                Dim sRestoreFile As String
                Dim sFolder As String
                Dim sRestoredDatabase As String
                Dim sDatabaseOld As String
                Dim sDatabaseBackup As String
                Dim bFileExists As Boolean

                sRestoreFile = txtFileName.Text
                ' The Restore subfolder under the database folder is the staging area that
                ' archives are unpacked into.
                sFolder = GetDBPathFromConnectionString(My.Settings.PIGData1ConnectionString) & "\Restore"
                sRestoredDatabase = sFolder & "\PIGData1.accdb"
                ' A leftover copy from an earlier restore is removed, so the check after
                ' extraction passes only if this archive supplied the file.
                bFileExists = File.Exists(sRestoredDatabase)
                If bFileExists = True Then
                    File.Delete(sRestoredDatabase)
                End If

                'unzip files to restore folder
                Try
                    Using zip As ZipFile = ZipFile.Read(sRestoreFile)
                        Dim entry As ZipEntry
                        ' Every entry is extracted into the staging folder, not just the database.
                        For Each entry In zip
                            entry.Extract(sFolder, CType(-1, ExtractExistingFileAction))
                        Next
                    End Using
                Catch ex As Exception
                    MsgBox("Restore ended with error: " & ex.Message, , "Restore Error")
                    Exit Sub
                End Try
                ' The archive must hold PIGData1.accdb at its root; otherwise the restore stops
                ' and the live database is left unchanged.
                If File.Exists(sRestoredDatabase) = False Then
                    MsgBox("Property Inspector General database file not found in " & sRestoreFile & ".", , "Restore Error")
                    Exit Sub
                End If

                'copy files
                sDatabaseOld = GetDBPathFromConnectionString(My.Settings.PIGData1ConnectionString) & "\" & "PIGData1.accdb"
                ' The safety copy is kept beside the live database; any earlier copy is deleted
                ' first because File.Copy without an overwrite flag throws when the target exists.
                sDatabaseBackup = GetDBPathFromConnectionString(My.Settings.PIGData1ConnectionString) & "\" & "PIGData1_Backup_Before_Restore.accdb"
                bFileExists = File.Exists(sDatabaseBackup)
                If bFileExists = True Then
                    File.Delete(sDatabaseBackup)
                End If
                ' If the safety copy cannot be made, the restore stops before the live file is
                ' replaced.
                Try
                    bFileExists = File.Exists(sDatabaseOld)
                    If bFileExists = True Then
                        File.Copy(sDatabaseOld, sDatabaseBackup)
                    End If
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    MsgBox("The creation of the backup file ended with error: " & ex.Message, , "File Backup")
                    Exit Sub
                End Try
                ' With both files present, the live one is deleted before copying, since File.Copy
                ' will not overwrite; with no live database, the restored file is simply copied
                ' into place.
                bFileExists = File.Exists(sRestoredDatabase) And File.Exists(sDatabaseOld)
                If bFileExists = True Then
                    File.Delete(sDatabaseOld)
                    File.Copy(sRestoredDatabase, sDatabaseOld)
                Else
                    If File.Exists(sRestoredDatabase) = True Then
                        File.Copy(sRestoredDatabase, sDatabaseOld)
                    End If
                End If

                MsgBox("Restore successfully completed.", , "Restore")
                txtFileName.Text = String.Empty
                txtFolder.Text = String.Empty
                txtFileName.Select()
                Me.Cursor = Cursors.Default
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Stops at the first failed check, marking one control through ErrorProvider1 and returning
    ''' False. Backup mode needs a file name and an existing folder, while restore mode needs only a
    ''' file name, so a missing archive is caught when ZipFile.Read fails. The function has no As
    ''' clause, so its result is an Object holding the Boolean.
    ''' </summary>
    Private Function ValidateForm()
        Dim bReturn As Boolean = True
        Dim bSucceeded As Boolean
        ErrorProvider1.Clear()

        If rdoBackup.Checked = True Then
            If txtFileName.Text = String.Empty Then
                ' The backup name error is shown beside lblZip instead of the text box.
                ErrorProvider1.SetError(lblZip, "Backup File Name is required.")
                bReturn = False
                Return bReturn
            End If
            If txtFolder.Text = String.Empty Then
                ErrorProvider1.SetError(txtFolder, "Save Location Folder is required.")
                bReturn = False
                Return bReturn
            Else
                bSucceeded = System.IO.Directory.Exists(txtFolder.Text)
                If bSucceeded = False Then
                    ErrorProvider1.SetError(txtFolder, "Folder not found.")
                    bReturn = False
                    Return bReturn
                End If
            End If
        Else
            If txtFileName.Text = String.Empty Then
                ErrorProvider1.SetError(txtFileName, "Restore File Name is required.")
                bReturn = False
                Return bReturn
            End If
        End If
        Return bReturn
    End Function

    ''' <summary>
    ''' Backup mode takes a base name typed by hand and a folder chosen through btnBrowseFolder.
    ''' </summary>
    Private Sub rdoBackup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoBackup.CheckedChanged
        ErrorProvider1.Clear()
        If rdoBackup.Checked = True Then
            btnBrowseFile.Enabled = False
            btnBrowseFolder.Enabled = True
            lblBackupFile.Text = "Backup File Name"
            lblZip.Visible = True
            txtFolder.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Restore mode reads only the full archive path in txtFileName, so the folder box is disabled
    ''' and cleared.
    ''' </summary>
    Private Sub rdoRestore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRestore.CheckedChanged
        ErrorProvider1.Clear()
        If rdoRestore.Checked = True Then
            btnBrowseFolder.Enabled = False
            btnBrowseFile.Enabled = True
            lblBackupFile.Text = "Restore File Name"
            lblZip.Visible = False
            txtFolder.Enabled = False
            txtFolder.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' The chosen full path goes into txtFileName, which the restore branch opens as the archive.
    ''' </summary>
    Private Sub btnBrowseFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseFile.Click
        Dim ofd As OpenFileDialog

        ofd = New OpenFileDialog
        ofd.Title = "Select the file that you want to restore."
        ofd.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyComputer)
        ofd.Filter = "Backup Files (*.zip)|*.zip"
        If ofd.ShowDialog() = DialogResult.OK Then
            txtFileName.Text = ofd.FileName
        End If
    End Sub

    Private Sub btnBrowseFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseFolder.Click
        Dim Path As String = Application.StartupPath
        Dim fbd As FolderBrowserDialog = New FolderBrowserDialog
        fbd.Description = "Select the Destination Folder where you want the backup file saved."
        ' The dialog starts in the application folder when it exists and falls back to "c:\"
        ' otherwise.
        fbd.SelectedPath = IIf(IO.Directory.Exists(Path), Path, "c:\")
        fbd.ShowNewFolderButton = False
        If fbd.ShowDialog() = DialogResult.OK Then
            txtFolder.Text = fbd.SelectedPath
        End If
    End Sub

End Class
