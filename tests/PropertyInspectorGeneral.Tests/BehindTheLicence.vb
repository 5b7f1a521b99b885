' Base of the inspection program's tests: a fresh data folder and the default main window left as a passed
' licence check would leave it (its Load, which holds the check, is never run).
Imports System.Reflection
Imports Janus.Windows.Ribbon
Imports Property_Inspector_General

<Apartment(Threading.ApartmentState.STA)>
Public MustInherit Class BehindTheLicence
    Protected ReadOnly Property Main As frmMain
        Get
            Return Global.Property_Inspector_General.My.MyProject.Forms.frmMain
        End Get
    End Property

    <SetUp>
    Public Sub PassedLicenceCheck()
        DataFolder.MakeFresh()
        Dialogs.Answer()
        LoadAppConfig()
        SetLicDBPath()
        Main.g_LicNumberRuns = 30
        Main.g_LicExpirationDate = Today.AddDays(30)
        Main.g_LicNumLicensedWorkstations = 1
        Main.g_LicCompanyName = "Acme Inspections"
        Main.g_LicWorkstationID = Environment.MachineName
        GetCompanyName()
    End Sub

    ' Also handles what is left in the queue (a quit message left by Application.Exit would close the
    ' next test's first dialog at once).
    <TearDown>
    Public Sub CloseAll()
        Application.DoEvents()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Global.Property_Inspector_General.My.MyProject.Forms.frmMain = Nothing
    End Sub

    Friend ReadOnly Property Forms As Global.Property_Inspector_General.My.MyProject.MyForms
        Get
            Return Global.Property_Inspector_General.My.MyProject.Forms
        End Get
    End Property

    Protected Shared Function Db(sql As String) As Object
        Return DataFolder.Query("PIGData1.accdb", sql)
    End Function

    ' Mono shows no MDI child of a hidden parent, and frmMain's Load holds the licence check: the
    ' MDI jobs show the main window with that handler detached (the program keeps its check).
    Protected Sub ShowMainWithoutItsLoad()
        Main.GetType().GetEvent("Load").RemoveEventHandler(Main, [Delegate].CreateDelegate(GetType(EventHandler), Main, "frmMain_Load"))
        Main.Show()
    End Sub

    ' The next modal form (of type T) is handed to handler from its own message loop: under Mono the
    ' dialog timer does not fire again while one of its handlers runs, and the dialogs and message
    ' boxes the handler opens must be answered too.
    Protected Shared Sub OnForm(Of T As Form)(handler As Action(Of T))
        Dialogs.OnForm(Sub(f) f.BeginInvoke(New MethodInvoker(Sub() handler(CType(f, T)))))
    End Sub

    Protected Shared Function Items(list As Control) As String()
        Return CType(list, ListBox).Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray()
    End Function

    ' Clicks a ribbon or menu command of the main window, as the user would.
    Protected Sub Click(command As CommandBase)
        Dim handlers = CType(GetType(CommandBase).GetField("ClickEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(command), [Delegate])
        handlers.DynamicInvoke(command, New CommandEventArgs)
    End Sub
End Class
