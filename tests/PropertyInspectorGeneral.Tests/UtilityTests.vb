' The Utilities tab: backup and restore, purge, compact and repair, system administration.
Imports Property_Inspector_General

Public Class UtilityTests
    Inherits BehindTheLicence

    ''' <summary>
    ''' Full path of the live database inside the test data folder; tests compare its bytes or size
    ''' before and after a utility runs, and move it away to simulate a missing database.
    ''' </summary>
    Private ReadOnly Property Live As String
        Get
            Return Path.Combine(DataFolder.Folder, "PIGData1.accdb")
        End Get
    End Property

    ' Opens Backup/Restore from the ribbon, lets fill work the form, then closes it.
    Private Sub BackupRestore(fill As Action(Of frmBackupRestore))
        ' The handler is registered before the ribbon click so it is in place when the form opens;
        ' closing the form afterwards ends the ribbon action.
        OnForm(Of frmBackupRestore)(Sub(b)
                                        fill(b)
                                        b.Close()
                                    End Sub)
        Click(Main.cmdBackupRestore)
    End Sub

    Private Sub Purge(fromDate As Date)
        OnForm(Of frmPurgeData)(Sub(p)
                                    p.datpkrFromDate.Value = fromDate
                                    p.btnPurge.PerformClick()
                                    ' Purging can close the form itself, so Close is called only
                                    ' on a form that is still alive.
                                    If Not p.IsDisposed Then p.Close()
                                End Sub)
        Click(Main.cmdPurgeData)
    End Sub

    ' An inspection with a detail section, a summary and a picture.
    Private Sub SeedInspection(id As Integer, inspDate As Date)
        Dim addr = id & " Main St"
        DataFolder.Query("PIGData1.accdb", $"INSERT INTO InspHeader(ClientID, Address1, InspDate) VALUES({id}, '{addr}', '{inspDate:yyyy-MM-dd HH:mm:ss}')")
        DataFolder.Query("PIGData1.accdb", $"INSERT INTO InspDetail(ClientID, Address1, TabName) VALUES({id}, '{addr}', 'Roof')")
        DataFolder.Query("PIGData1.accdb", $"INSERT INTO InspSummary(ClientID, Address1, Summary) VALUES({id}, '{addr}', 'Fine')")
        DataFolder.Query("PIGData1.accdb", $"INSERT INTO InspPictures(ClientID, Address, Section) VALUES({id}, '{addr}', 'Roof')")
    End Sub

    ''' <summary>
    ''' Sums the per-table counts for one client id: 4 means all seeded rows survived, 0 means every
    ''' table was purged.
    ''' </summary>
    Private Function RowsOf(id As Integer) As Long
        Return DataFolder.Query("PIGData1.accdb", $"SELECT (SELECT COUNT(*) FROM InspHeader WHERE ClientID={id}) + (SELECT COUNT(*) FROM InspDetail WHERE ClientID={id}) + (SELECT COUNT(*) FROM InspSummary WHERE ClientID={id}) + (SELECT COUNT(*) FROM InspPictures WHERE ClientID={id})")
    End Function

    <Test>
    Public Sub Backup_ZipsTheLiveDatabase()
        BackupRestore(Sub(b)
                          b.txtFolder.Text = DataFolder.Folder
                          b.txtFileName.Text = "May"
                          b.btnOK.PerformClick()
                      End Sub)
        Assert.That(Dialogs.Said("Backup successfully completed."))
        ' The archive must hold exactly one entry, PIGData1.accdb, and its extracted bytes must
        ' match the live file exactly.
        Using zip = Ionic.Zip.ZipFile.Read(Path.Combine(DataFolder.Folder, "May.zip")), saved As New MemoryStream
            Assert.That(zip.EntryFileNames, [Is].EqualTo({"PIGData1.accdb"}))
            zip("PIGData1.accdb").Extract(saved)
            Assert.That(saved.ToArray(), [Is].EqualTo(File.ReadAllBytes(Live)))
        End Using
    End Sub

    <Test>
    Public Sub Backup_NeedsNameAndFolder_AndOverwritesOnlyWhenAskedAndTheDatabaseIsThere()
        Dim zipPath = Path.Combine(DataFolder.Folder, "May.zip")
        File.WriteAllText(zipPath, "old")
        Dim errors As New List(Of String), afterNo As String = Nothing
        ' Answers in order: No to the first overwrite prompt, Yes to the second, OK to the success
        ' message, Yes to the third overwrite prompt.
        Dialogs.Answer("No", "Yes", "OK", "Yes")
        BackupRestore(Sub(b)
                          ' With no file name the error sits on lblZip; once a name is given, a
                          ' blank folder moves the error to txtFolder.
                          b.btnOK.PerformClick()
                          errors.Add(b.ErrorProvider1.GetError(b.lblZip))
                          b.txtFileName.Text = "May"
                          b.btnOK.PerformClick()
                          errors.Add(b.ErrorProvider1.GetError(b.txtFolder))
                          b.txtFolder.Text = DataFolder.Folder
                          b.btnOK.PerformClick()
                          ' The first overwrite was declined, so the text written earlier must
                          ' still be there.
                          afterNo = File.ReadAllText(zipPath)
                          b.btnOK.PerformClick()
                          ' Name and folder are entered again so the third attempt reaches the
                          ' overwrite prompt before finding the database gone.
                          b.txtFileName.Text = "May"
                          b.txtFolder.Text = DataFolder.Folder
                          ' The live database is moved aside only for this click and put back
                          ' right after, so the check that the database exists fails after the
                          ' overwrite is confirmed.
                          File.Move(Live, Live & ".away")
                          b.btnOK.PerformClick()
                          File.Move(Live & ".away", Live)
                      End Sub)
        Assert.That(errors, [Is].EqualTo({"Backup File Name is required.", "Save Location Folder is required."}))
        Assert.That(afterNo, [Is].EqualTo("old"))
        Assert.That(Dialogs.Messages.Where(Function(m) m.StartsWith("File Already Exists:")).Count(), [Is].EqualTo(3))
        Assert.That(Dialogs.Messages.Last(), [Is].EqualTo("Error: Property Inspector General database file not found."))
        ' The archive written by the confirmed second attempt survives the failed third one, so it
        ' still holds the database rather than the old text.
        Assert.That(Ionic.Zip.ZipFile.Read(zipPath).EntryFileNames, [Is].EqualTo({"PIGData1.accdb"}))
    End Sub

    <Test>
    Public Sub Restore_ReplacesTheLiveDatabase_KeepingTheOldOne()
        DataFolder.Query("PIGData1.accdb", "INSERT INTO Company(CoName) VALUES('Before')")
        Directory.CreateDirectory(Path.Combine(DataFolder.Folder, "Saved"))
        ' The live database now holds Before; the copy under Saved is changed to Restored, so
        ' after the restore the two values show which file is live.
        File.Copy(Live, Path.Combine(DataFolder.Folder, "Saved", "PIGData1.accdb"))
        DataFolder.Query("Saved/PIGData1.accdb", "UPDATE Company SET CoName='Restored'")
        Dim zipPath = Path.Combine(DataFolder.Folder, "Saved", "Saved.zip")
        Using zip As New Ionic.Zip.ZipFile(zipPath)
            ' An empty directory path puts the database at the root of the archive, which is where
            ' the restore looks for it.
            zip.AddFile(Path.Combine(DataFolder.Folder, "Saved", "PIGData1.accdb"), "")
            zip.Save()
        End Using
        Dialogs.Answer("Yes")
        BackupRestore(Sub(b)
                          b.rdoRestore.Checked = True
                          b.txtFileName.Text = zipPath
                          b.btnOK.PerformClick()
                      End Sub)
        Assert.That(Dialogs.Said("Restore successfully completed."))
        GetCompanyName()
        Assert.That(Main.g_CmpName, [Is].EqualTo("Restored"))
        ' The replaced database is kept beside the new one under a Backup_Before_Restore name and
        ' still reads Before.
        Assert.That(DataFolder.Query("PIGData1_Backup_Before_Restore.accdb", "SELECT CoName FROM Company"), [Is].EqualTo("Before"))
    End Sub

    <Test>
    Public Sub Restore_NotConfirmed_MissingFile_FileWithoutTheDatabase_LeaveTheLiveDatabase()
        Dim before = File.ReadAllBytes(Live)
        Dim other = Path.Combine(DataFolder.Folder, "other.zip")
        Using zip As New Ionic.Zip.ZipFile(other)
            zip.AddEntry("notes.txt", "not a database")
            zip.Save()
        End Using
        ' First click declines the confirmation; second confirms and fails on the missing archive,
        ' whose error takes OK; third confirms with an archive lacking the database.
        Dialogs.Answer("No", "Yes", "OK", "Yes")
        BackupRestore(Sub(b)
                          b.rdoRestore.Checked = True
                          b.txtFileName.Text = Path.Combine(DataFolder.Folder, "missing.zip")
                          b.btnOK.PerformClick()
                          b.btnOK.PerformClick()
                          b.txtFileName.Text = other
                          b.btnOK.PerformClick()
                      End Sub)
        Assert.That(Dialogs.Said("Are you sure you want to restore?"))
        ' Messages 0 and 1 are the two confirmations, so index 2 is the error from the missing
        ' archive.
        Assert.That(Dialogs.Messages(2), Does.StartWith("Restore Error: Restore ended with error: "))
        Assert.That(Dialogs.Messages.Last(), [Is].EqualTo("Restore Error: Property Inspector General database file not found in " & other & "."))
        Assert.That(File.ReadAllBytes(Live), [Is].EqualTo(before))
        ' None of the failed or declined attempts may leave a pre-restore backup of the live
        ' database.
        Assert.That(File.Exists(Path.Combine(DataFolder.Folder, "PIGData1_Backup_Before_Restore.accdb")), [Is].False)
    End Sub

    <Test>
    Public Sub PurgeData_DeletesTheInspectionsInTheRange()
        ' Client 1 is dated 09:30 today, so a time of day on the last date still falls inside the
        ' range; client 2, 400 days back, lies before the 30-day start date.
        SeedInspection(1, Today.AddHours(9.5))
        SeedInspection(2, Today.AddDays(-400))
        Purge(Today.AddDays(-30))
        Assert.That(Dialogs.Said("Inspection data successfully purged."))
        Assert.That(RowsOf(1), [Is].EqualTo(0))
        Assert.That(RowsOf(2), [Is].EqualTo(4))
    End Sub

    <Test>
    Public Sub PurgeData_NothingInRange_DeletesNothing()
        SeedInspection(1, Today.AddDays(-400))
        Purge(Today.AddDays(-30))
        ' The no-match notice must be the only message, so no success message follows it.
        Assert.That(Dialogs.Messages, [Is].EqualTo({"Purge Data: No inspections found within the date range selected."}))
        Assert.That(RowsOf(1), [Is].EqualTo(4))
    End Sub

    <Test>
    Public Sub CompactRepair_CompactsTheLiveDatabase_DataReadsBack()
        DataFolder.Query("PIGData1.accdb", "INSERT INTO Company(CoName) VALUES('Kept')")
        ' 2000 rows of 1000 hex characters each (500 random bytes) are written and then deleted,
        ' leaving freed space that a real compact must give back, so the file ends smaller than
        ' before.
        DataFolder.Query("PIGData1.accdb", "WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 2000) INSERT INTO Clients(Comments) SELECT hex(randomblob(500)) FROM n")
        DataFolder.Query("PIGData1.accdb", "DELETE FROM Clients")
        Dim before = New FileInfo(Live).Length
        OnForm(Of frmCompactRepair)(Sub(c)
                                        c.btnCompact.PerformClick()
                                        ' The compact can close the form itself; only a form still
                                        ' shown is closed here.
                                        If c.Visible Then c.Close()
                                    End Sub)
        Click(Main.cmdCompactRepair)
        Assert.That(Dialogs.Said("Compact and Repair successfully completed."))
        Assert.That(New FileInfo(Live).Length, [Is].LessThan(before))
        GetCompanyName()
        Assert.That(Main.g_CmpName, [Is].EqualTo("Kept"))
    End Sub

    <Test>
    Public Sub SystemAdmin_RefusesAWrongLogIn()
        Dim adminShown = False
        OnForm(Of frmSystemAdminLogIn)(Sub(l)
                                           l.txtUserName.Text = "Admin"
                                           l.txtPassword.Text = "guess"
                                           l.btnOK.PerformClick()
                                           ' Cancel closes the login after the refused attempt;
                                           ' the form hook set next records any other form shown,
                                           ' so adminShown stays False only if the admin window
                                           ' never opens.
                                           l.btnCancel.PerformClick()
                                       End Sub)
        Dialogs.OnForm(Sub(f) adminShown = True)
        Click(Main.cmdSystemAdmin)
        Assert.That(Dialogs.Said("Invalid user name or password."))
        Assert.That(adminShown, [Is].False)
    End Sub

    <Test>
    Public Sub SystemAdmin_RightLogIn_ShowsTheInstallation()
        Dim facts As String() = Nothing
        OnForm(Of frmSystemAdminLogIn)(Sub(l)
                                           ' User Admin with a blank password gets in.
                                           l.txtUserName.Text = "Admin"
                                           l.btnOK.PerformClick()
                                       End Sub)
        OnForm(Of frmSystemAdmin)(Sub(a)
                                      facts = {a.txtDatabaseFile.Text, a.txtCompany.Text, a.txtWorkstations.Text, a.txtRunsLeft.Text, a.txtWorkstationID.Text}
                                      a.btnOK.PerformClick()
                                  End Sub)
        Click(Main.cmdSystemAdmin)
        ' Expected facts: the database file under g_PIGDatabasePath, the company name, one
        ' workstation, 30 runs left and this machine as the workstation id.
        Assert.That(facts, [Is].EqualTo({Main.g_PIGDatabasePath & "\PIGData1.accdb", "Acme Inspections", "1", "30", Environment.MachineName}))
    End Sub
End Class
