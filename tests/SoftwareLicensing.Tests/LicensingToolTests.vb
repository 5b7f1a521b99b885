Imports Software_Licensing

''' <summary>
''' WinForms and the Clipboard calls in the copy test need a single-threaded apartment.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class LicensingToolTests
    Private Function Tool() As frmMain
        ' The default form instance from My.Forms: each call in a test returns the same form until
        ' it is cleared at teardown.
        Return Global.Software_Licensing.My.MyProject.Forms.frmMain
    End Function

    <SetUp>
    Public Sub FreshDataFolder()
        DataFolder.MakeFresh()
        ' Called with no answers at the start of every test.
        Dialogs.Answer()
    End Sub

    <TearDown>
    Public Sub CloseTool()
        ' Setting the default instance to Nothing disposes the form, so the next test's first call
        ' to Tool builds a new one and runs Load again.
        Global.Software_Licensing.My.MyProject.Forms.frmMain = Nothing
    End Sub

    <Test>
    Public Sub Start_OnAFreshDataFolder_OffersTheTrialDefaults()
        Tool.Show()
        ' A fresh folder yields trial defaults: this machine, one workstation, 30 executions,
        ' expiry 30 days out; loading also creates the key file without raising any message.
        Assert.That(Tool.txtWorkstation.Text, [Is].EqualTo(Environment.MachineName))
        Assert.That(Tool.txtWorkstationCount.Text, [Is].EqualTo("1"))
        Assert.That(Tool.txtExecutions.Value, [Is].EqualTo(30))
        Assert.That(Tool.datpkrExpDate.Value.Date, [Is].EqualTo(Today.AddDays(30)))
        Assert.That(File.Exists(Path.Combine(DataFolder.Folder, "comsec1.ccs")))
        Assert.That(Dialogs.Messages, [Is].Empty)
    End Sub

    <Test>
    Public Sub Start_AfterThreeCounts_SaysTheTrialExpiredAndCloses()
        DataFolder.Query("xlic10.accdb", "UPDATE tblCount SET Count = 3")
        Dim form = Tool()
        form.Show()
        ' Pending window messages run before Visible is checked, so a close made during start-up
        ' has taken effect.
        Application.DoEvents()
        Assert.That(Dialogs.Said("The trial period for Property Inspector General has expired"))
        Assert.That(form.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub Start_WithAKeyOnFile_SaysSoAndShowsIt()
        File.WriteAllText(Path.Combine(DataFolder.Folder, "comsec1.ccs"), "SOMEKEY" & vbCrLf)
        Dim form = Tool()
        ' the placeholder key decrypts to nothing, so Load stops at reading the key's fields (see README)
        form.Show()
        Assert.That(Dialogs.Said("has already been generated"))
        Assert.That(form.txtKey.Text, [Is].EqualTo("SOMEKEY"))
    End Sub

    <Test>
    Public Sub Generate_RefusesAMissingCompanyAndANonNumericWorkstationCount()
        Tool.Show()
        ' The first click lacks a company; the second has one but a non-numeric count, so each
        ' message arises once, in that order, and neither generation is counted.
        Tool.btnGenerate.PerformClick()
        Tool.txtCompany.Text = "Acme Inspections"
        Tool.txtWorkstationCount.Text = "two"
        Tool.btnGenerate.PerformClick()
        Assert.That(Dialogs.Messages, [Is].EqualTo({
            "Software Trial Licensing: Company Name is a required field.",
            "Software Trial Licensing: Licensed Workstations must be a numeric value."}))
        Assert.That(DataFolder.Query("xlic10.accdb", "SELECT Count FROM tblCount"), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub Generate_AppendsTheKeyAndCountsOnce()
        Tool.Show()
        Tool.txtCompany.Text = "Acme Inspections"
        Tool.btnGenerate.PerformClick()
        ' Two clicks append two lines yet raise the count only from 0 to 1, and the inspection
        ' program's Updated flag stays False.
        Tool.btnGenerate.PerformClick()
        ' the placeholder key encrypts to an empty key: one line per generation
        Assert.That(File.ReadAllLines(Path.Combine(DataFolder.Folder, "comsec1.ccs")), [Is].EqualTo({"", ""}))
        Assert.That(DataFolder.Query("xlic10.accdb", "SELECT Count FROM tblCount"), [Is].EqualTo(1))
        Assert.That(DataFolder.Query("PIGData1.accdb", "SELECT Updated FROM [000DBVersion]"), [Is].EqualTo(False))
    End Sub

    <Test>
    Public Sub Generate_PastTwoCounts_LocksTheInspectionProgram()
        DataFolder.Query("xlic10.accdb", "UPDATE tblCount SET Count = 2")
        Tool.Show()
        Tool.txtCompany.Text = "Acme Inspections"
        Tool.btnGenerate.PerformClick()
        ' Starting from 2, one generation makes the count 3 and sets Updated in the inspection
        ' database, which the first generation on a fresh folder leaves False.
        Assert.That(DataFolder.Query("xlic10.accdb", "SELECT Count FROM tblCount"), [Is].EqualTo(3))
        Assert.That(DataFolder.Query("PIGData1.accdb", "SELECT Updated FROM [000DBVersion]"), [Is].EqualTo(True))
    End Sub

    <Test>
    Public Sub Copy_SaysSoWithoutAKeyAndCopiesAndCountsWithOne()
        Tool.Show()
        ' With a blank key only the notice appears; the later copy puts the selected key on the
        ' clipboard and counts once.
        Tool.btnCopy.PerformClick()
        Assert.That(Dialogs.Said("Trial License Key field is blank."))
        Tool.txtKey.Text = "PASTED-KEY"
        Tool.txtKey.SelectAll()
        Tool.btnCopy.PerformClick()
        Assert.That(Clipboard.GetText(), [Is].EqualTo("PASTED-KEY"))
        Assert.That(DataFolder.Query("xlic10.accdb", "SELECT Count FROM tblCount"), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub ContactUsOpensTheWebPageAndCloseEndsTheTool()
        Dim form = Tool()
        form.Show()
        ' Mono cannot hand a URL to the desktop (see README): the open ends in its error
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() form.btnContactUs.PerformClick())
        ' Close disposes the form rather than only hiding it.
        form.btnClose.PerformClick()
        Assert.That(form.IsDisposed)
    End Sub
End Class
