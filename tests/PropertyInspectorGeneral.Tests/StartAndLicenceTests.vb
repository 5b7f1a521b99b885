' Start-up (the real Load, which ends in the renew dialog under the placeholder key) and the licence
' forms behind the check: trial info, licensed workstations, About, Exit.
Imports Property_Inspector_General

Public Class StartAndLicenceTests
    Inherits BehindTheLicence

    Const NoLicence = "Property Inspector General: No Software License information on file."
    Const NoFile = "Access Error: Unable to open the license file. Please ensure that the Access Runtime (32-bit) is properly installed."

    ' As a new process would be: without the quit message Application.Exit leaves (it would end the
    ' next dialog at once) and with new default forms (a closed dialog is kept, and its Load not run again).
    <TearDown>
    Public Sub AsANewProcess()
        Application.DoEvents()
        With Global.Property_Inspector_General.My.MyProject.Forms
            .frmMain = Nothing : .frmTrialRenew = Nothing : .frmWorkstations = Nothing : .frmTrialInfo = Nothing
        End With
    End Sub

    ' Starts the program in this process: a new main window, shown, runs its Load. renew works the
    ' renew dialog, which is then cancelled.
    Private Function Start(Optional renew As Action(Of frmTrialRenew) = Nothing) As frmMain
        AsANewProcess()
        If renew IsNot Nothing Then Dialogs.OnForm(Sub(f) f.BeginInvoke(Sub()
                                                                            renew(DirectCast(f, frmTrialRenew))
                                                                            DirectCast(f, frmTrialRenew).btnCancel.PerformClick()
                                                                        End Sub))
        Dim program = Main
        program.Show()
        Return program
    End Function

    ' Opens Licensed Workstations from the ribbon; work gets the form, once its Load has set the count
    ' (Load shows a message first), and its rows as "ID|name|user", from a timer of its own so that
    ' the message boxes it opens are answered.
    Private Sub Workstations(work As Action(Of frmWorkstations, List(Of String)))
        Dialogs.OnForm(Sub(f)
                           Dim w = DirectCast(f, frmWorkstations)
                           Dim wait As New Timer With {.Interval = 50}
                           AddHandler wait.Tick, Sub()
                                                     If w.lblNumberWS.Text = "Workstations" Then Return
                                                     wait.Dispose()
                                                     work(w, w.grdWorkstations.Rows.Cast(Of DataGridViewRow).Select(Function(r) $"{r.Cells("WorkstationID").Value}|{r.Cells("WorkstationName").Value}|{r.Cells("User").Value}").ToList())
                                                     If Not w.IsDisposed Then w.Close()
                                                 End Sub
                           wait.Start()
                       End Sub)
        Click(Main.cmdLicensedWorkstations)
    End Sub

    Private Sub Check(w As frmWorkstations, id As String)
        w.grdWorkstations.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("WorkstationID").Value.ToString() = id).Cells("Selector").Value = True
    End Sub

    Private Function WorkstationIDs() As String
        Return If(DataFolder.Query("xlic10.accdb", "SELECT group_concat(WorkstationID, ',') FROM (SELECT WorkstationID FROM tblWorkstations ORDER BY 1)"), "").ToString()
    End Function

    ' The row a first start records under the placeholder key (Encrypt gives "") and another workstation's.
    Private Sub SeedWorkstations()
        DataFolder.Query("xlic10.accdb", "INSERT INTO tblWorkstations VALUES ('', '', ''), ('OTHER', 'x', 'y')")
    End Sub

    <Test>
    Public Sub Start_MakesTheDataFolderWithBothDatabases()
        Dim pub = Path.Combine(Path.GetTempPath(), "pig-" & Guid.NewGuid().ToString("N"))
        Dim folder = Path.Combine(pub, "Documents", "Property Inspector General")
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(TestContext.CurrentContext.TestDirectory, "Property Inspector General.exe") & """") With {.UseShellExecute = False}
        psi.EnvironmentVariables("Public") = pub
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p = Process.Start(psi)
            Dim waited = Stopwatch.StartNew()
            While waited.ElapsedMilliseconds < 30000 AndAlso Not File.Exists(Path.Combine(folder, "PIGData1.accdb"))
                Threading.Thread.Sleep(100)
            End While
            Threading.Thread.Sleep(500)
            p.Kill()
        End Using
        For Each database In {"xlic10.accdb", "PIGData1.accdb"}
            Assert.That(File.ReadAllBytes(Path.Combine(folder, database)), [Is].EqualTo(File.ReadAllBytes(Path.Combine(TestContext.CurrentContext.TestDirectory, database))))
        Next
    End Sub

    <Test>
    Public Sub FirstStart_RecordsTheWorkstationAndEndsInTheRenewDialog_CancelEnds()
        Dim renewed As Boolean
        Dim program = Start(Sub(r) renewed = True)
        Assert.That(Dialogs.Messages, [Is].EqualTo({NoLicence, NoLicence}))
        Assert.That(renewed)
        Assert.That(DataFolder.Query("xlic10.accdb", "SELECT COUNT(*) FROM tblWorkstations WHERE WorkstationID = ''"), [Is].EqualTo(1))
        Assert.That(program.IsDisposed)
    End Sub

    <Test>
    Public Sub SecondStart_WorkstationCheckRefuses()
        Start()
        Dialogs.Answer()
        Dim renewed As Boolean
        Dim program = Start(Sub(r) renewed = True)
        Assert.That(Dialogs.Messages, [Is].EqualTo({NoLicence, "Property Inspector General: The maximum number of licensed workstations has been reached. Contact Contoso Software, LLC to purchase additional licenses. The application will now close."}))
        Assert.That(renewed, [Is].False)
        Assert.That(program.IsDisposed)
    End Sub

    <Test>
    Public Sub Start_RefusedWhenTheTrialHasExpiredOrTheLicenceFileCannotBeOpened()
        DataFolder.Query("PIGData1.accdb", "UPDATE [000DBVersion] SET Updated = 1")
        Dim program = Start()
        Assert.That(Dialogs.Messages, [Is].EqualTo({"Trial Expired - Security Issue: The trial period for Property Inspector General has expired. Contact" & vbCrLf & "Sample Software, LLC to obtain a new license."}))
        Assert.That(WorkstationIDs(), [Is].Empty)
        Assert.That(program.IsDisposed)

        DataFolder.Query("PIGData1.accdb", "UPDATE [000DBVersion] SET Updated = 0")
        DataFolder.Query("xlic10.accdb", "DROP TABLE tblLicense")
        Dim renewed As Boolean
        Dialogs.Answer()
        program = Start(Sub(r) renewed = True)
        ' Once from the workstation check, which goes on, and once from the licence check, which ends the start.
        Assert.That(Dialogs.Messages, [Is].EqualTo({NoFile, NoFile}))
        Assert.That(renewed, [Is].False)
        Assert.That(program.IsDisposed)
    End Sub

    <Test>
    Public Sub RenewDialog_PasteAndOK_RefusesTheKey()
        Clipboard.SetText("ABC123")
        Dim pasted As String = Nothing
        Start(Sub(r)
                  r.btnPaste.PerformClick()
                  pasted = r.txtActCode.Text
                  r.btnOK.PerformClick()
              End Sub)
        Assert.That(pasted, [Is].EqualTo("ABC123"))
        Assert.That(Dialogs.Said("Enter License Key: You have entered an invalid key."))
    End Sub

    <Test>
    Public Sub RenewDialog_LicenseStartsTheKeyTool_ContactUsOpensTheWebPage()
        Dim contactError As Exception = Nothing
        Start(Sub(r)
                  r.btnLicense.PerformClick()
                  Try
                      r.btnContactUs.PerformClick()
                  Catch ex As Exception
                      contactError = ex
                  End Try
              End Sub)
        ' Under the runner the program's folder is the runner's, which holds no key tool.
        Assert.That(Dialogs.Said(": Cannot start " & Path.Combine(Application.StartupPath, "Software Trial Licensing.exe") & " program."))
        ' Mono opens no URL; the handler has no Try.
        Assert.That(contactError, [Is].InstanceOf(Of ComponentModel.Win32Exception))
    End Sub

    <Test>
    Public Sub TrialInfo_ShowsRunsAndDaysLeft_OKWritesTheLicence()
        DataFolder.Query("xlic10.accdb", "UPDATE tblLicense SET License = 'old'")
        Dim runs As String = Nothing, days As String = Nothing
        Dialogs.OnForm(Sub(f)
                           Dim t = DirectCast(f, frmTrialInfo)
                           runs = t.txtRunsLeft.Text
                           days = t.txtDaysLeft.Text
                           t.btnOk.PerformClick()
                       End Sub)
        Global.Property_Inspector_General.My.MyProject.Forms.frmTrialInfo.ShowDialog()
        Assert.That({runs, days}, [Is].EqualTo({"30", "29"}))
        ' Encrypt gives "" with the placeholder key, so that is the licence written.
        Assert.That(DataFolder.Query("xlic10.accdb", "SELECT License FROM tblLicense"), [Is].EqualTo(""))
    End Sub

    <Test>
    Public Sub LicensedWorkstations_ListsThemAndDeletesTheCheckedOne()
        SeedWorkstations()
        Dialogs.Answer("OK", "Yes")
        Dim shown As List(Of String) = Nothing, after As List(Of String) = Nothing, licensed As String = Nothing
        Workstations(Sub(w, rows)
                         shown = rows
                         licensed = w.lblNumberWS.Text
                         Check(w, "OTHER")
                         w.btnDelete.PerformClick()
                         after = w.grdWorkstations.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("WorkstationID").Value.ToString()).ToList()
                     End Sub)
        ' Names and users are decrypted: "" with the placeholder key.
        Assert.That(shown, [Is].EqualTo({"||", "OTHER||"}))
        Assert.That(licensed, [Is].EqualTo("1"))
        Assert.That(Dialogs.Messages(1), [Is].EqualTo("Delete Workstation: You are about to delete 1 workstations.  Do you wish to continue?"))
        Assert.That(after, [Is].EqualTo({""}))
        Assert.That(WorkstationIDs(), [Is].EqualTo(""))
    End Sub

    <Test>
    Public Sub LicensedWorkstations_DeletingThisOneAsksAgainAndEnds()
        SeedWorkstations()
        Dialogs.Answer("OK", "Yes", "Yes")
        Dim form As frmWorkstations = Nothing
        Workstations(Sub(w, rows)
                         form = w
                         Check(w, "")
                         w.btnDelete.PerformClick()
                     End Sub)
        Assert.That(Dialogs.Said("Delete Workstation: You are about to delete the workstation you are currently using.  If you continue, the application will automatically close."))
        Assert.That(WorkstationIDs(), [Is].EqualTo("OTHER"))
        Assert.That(form.IsDisposed)
    End Sub

    <Test>
    Public Sub LicensedWorkstations_DeleteRefusals()
        SeedWorkstations()
        Dialogs.Answer("OK", "OK", "Yes", "No")
        Dim form As frmWorkstations = Nothing
        Workstations(Sub(w, rows)
                         form = w
                         w.btnDelete.PerformClick()
                         Check(w, "")
                         Check(w, "OTHER")
                         w.btnDelete.PerformClick()
                     End Sub)
        Assert.That(Dialogs.Messages(1), [Is].EqualTo("Delete Workstation: No records selected."))
        ' This workstation is kept when its second confirmation is declined; the other goes.
        Assert.That(WorkstationIDs(), [Is].EqualTo(""))
        Assert.That(form.IsDisposed, [Is].False)
    End Sub

    <Test>
    Public Sub LicensedWorkstations_EnterLicense_RefusesTheTypedKey()
        Workstations(Sub(w, rows)
                         Dialogs.OnForm(Sub(f)
                                            f.Controls.OfType(Of TextBox).Single().Text = "ABC123"
                                            f.AcceptButton.PerformClick()
                                        End Sub)
                         w.btnEnterLicense.PerformClick()
                     End Sub)
        Assert.That(Dialogs.Said("Enter License Key: You have entered an invalid key."))
    End Sub

    <Test>
    Public Sub About_Opens()
        Dim shown As String = Nothing
        Dialogs.OnForm(Sub(f)
                           shown = f.Name
                           f.Close()
                       End Sub)
        Click(Main.cmdAbout)
        Assert.That(shown, [Is].EqualTo("frmAbout"))
    End Sub

    <Test>
    Public Sub Exit_ClosesTheOpenWindows()
        ' The main window is never shown here (its Load holds the check): an open About box stands in.
        Dim about = Global.Property_Inspector_General.My.MyProject.Forms.frmAbout
        about.Show()
        Click(Main.cmdExit)
        Assert.That(about.IsDisposed)
        Assert.That(Application.OpenForms.Count, [Is].EqualTo(0))
    End Sub
End Class
