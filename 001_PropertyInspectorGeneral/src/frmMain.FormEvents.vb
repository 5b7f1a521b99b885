Imports Janus.Windows.Ribbon
Imports System.Data
Imports Janus.Windows.UI

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Form Events"

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadAppConfig()

        'check if trial has expired using DB version number instead using .dlls
        Dim strSql As String = "SELECT * FROM 000DBVersion"
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(strSql, g_PIGConnectionString)
        Dim dt As DataTable = New DataTable
        da.Fill(dt)

        If dt.Rows.Count > 0 Then

            ' The table's first row holds the flag; an empty table skips the expiry check entirely
            ' and startup continues.
            If dt.Rows(0).Item("Updated").ToString = True Then
                MsgBox("The trial period for Property Inspector General has expired. Contact" & vbCrLf & "Sample Software, LLC to obtain a new license.", _
                    MsgBoxStyle.OkOnly, "Trial Expired - Security Issue")

                'Need to end process here
                Me.Close()
                ' Close does not stop this handler, so leave now or the licence checks and splash
                ' below would still run.
                Exit Sub
            End If
        End If

        'Check if this computer has reach the maximum license workstation limit
        frmWorkstations.CheckIfLicensedWorkstation()
        ' The flag is read straight after the check call, so the check must run before this test.
        If g_MaximumWorkstationsReached Then
            Application.Exit()
            Exit Sub
        End If

        ' The main window stays hidden while the splash and any licence dialogs are up; it only
        ' becomes visible again once the licence passes.
        Me.Visible = False
        frmSplash.Show()
        frmSplash.BringToFront()
        ' Refresh paints the splash now, because the UI thread does not pump messages during the
        ' Sleep below.
        frmSplash.Refresh()

        'delay to show splash screen
        System.Threading.Thread.Sleep(1000)
        ' The splash is gone before CheckTrialStatus can open its modal dialogs.
        frmSplash.Dispose()

        CheckTrialStatus()

        If g_LicenseError Then
            Application.Exit()
            Exit Sub
        Else
            Me.Visible = True
        End If

        ' Get Company Info
        GetCompanyName()

        ' Set window to maximize
        Me.WindowState = FormWindowState.Maximized

        'Hide panels and kill any "ghost" images.
        uipNavigator.Closed = True
        ' These panels stay hidden until a new inspection is started.
        uipWorkspace.Closed = True
        StatusBar.Visible = False
        prgbarFrmMain1.Visible = False
        prgbarFrmMain2.Visible = False

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Load errors only show a message; the g_LicenseError value left afterwards decides whether
    ''' startup continues.
    ''' </summary>
    Private Sub CheckTrialStatus()

        Try
            SetLicDBPath()
            LoadLicenseInfo()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        If Not g_LicenseError Then
            ' A run count of exactly 999 skips the run-count check, the expiry-date check and the
            ' trial info dialog.
            If g_LicNumberRuns = 999 Then
                Me.Visible = True
                frmSplash.Dispose()
                Exit Sub
            End If

            ' TimeSpan.Days truncates, so 23 hours left gives 0 and counts as expired, while 1 day
            ' 23 hours gives 1.
            If g_LicNumberRuns <= 0 Or g_LicExpirationDate.Subtract(Now).Days <= 0 Then
                Me.Visible = False
                frmTrialRenew.ShowDialog()

                ' Cancel sets g_LicenseError, which makes frmMain_Load exit the application.
                If frmTrialRenew.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    g_LicenseError = True
                    Exit Sub
                Else
                    ' Disposing lets the next use of frmTrialRenew start from a new instance.
                    frmTrialRenew.Dispose()
                End If
                ' The licence is re-read after renewal, and this repeats until it passes or the
                ' renewal dialog is cancelled.
                CheckTrialStatus()
            Else
                frmTrialInfo.ShowDialog()
                Me.Visible = True
                frmTrialInfo.Dispose()
                frmSplash.Dispose()
            End If
        End If

    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdExit.Click

        Application.Exit()

    End Sub

    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdAbout.Click

        Me.Cursor = Cursors.WaitCursor

        ' Open "About" form
        frmAbout.ShowDialog()

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub cmdNewInspection_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles cmdNewInspection.Click

        ' Do not allow program to do this if an inspection is already open.
        If g_InspectionOpened Then
            MsgBox("Please close the current inspection before creating a new one.", MsgBoxStyle.OkOnly, "Inspection Open")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        frmPromptNewInspectionClient.ShowDialog()


        ' Any result other than OK leaves the window unchanged and only disposes the prompt below.
        If frmPromptNewInspectionClient.DialogResult = Windows.Forms.DialogResult.OK Then

            Me.Cursor = Cursors.WaitCursor

            LoadTreeViewNodes(tvwDetails)

            'Unhide and enable the Inspection panel and hide the Navigation Pane.
            uipNavigator.Closed = False
            uipWorkspace.Show()
            uipDetails.Enabled = False
            uipSummary.Enabled = False

            btnSave.Enabled = False
            btnSave2.Enabled = False

            ' The client and address text is read from the prompt's controls here, so this must
            ' come before the Dispose at the end.
            StatusBar.Panels("Client").Text = " Client: " & frmPromptNewInspectionClient.txtFirstName.Text & " " & frmPromptNewInspectionClient.cboClients.Text & _
                                              "  "
            StatusBar.Panels("Address").Text = " Address: " & frmPromptNewInspectionClient.txtAddr1.Text & " "
            StatusBar.Visible = True

            uipGeneral.Enabled = True
            uipDetails.Enabled = True
            uipSummary.Enabled = True

            uipNavigator.SelectedPanel = uiGenInfo

            'set global variables
            g_InspectionOpened = True
            g_NewInspection = True
            bInspectionSaved = False

            'open form
            frmInspectionGeneral.MdiParent = Me
            frmInspectionGeneral.Show()
        End If

        ' This runs on every path, after the prompt's values have been used.
        frmPromptNewInspectionClient.Dispose()
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

#End Region

#Region "Functions & Subs"

    ''' <summary>
    ''' Nodes come back depth-first, each parent before its children: A with children A1 and A2,
    ''' then B, gives A, A1, A2, B. An empty tree gives an empty list.
    ''' </summary>
    Private Function GetAllNodes(ByVal tree As TreeView) As List(Of TreeNode)

        ' creates a new list of TreeNodes
        Dim nodes As New List(Of TreeNode)

        ' executes recursive function that 
        ' iterates through the treenodes
        GetNodes(tree, nodes)

        ' returns the populated structure
        Return nodes

    End Function

    Private Sub GetNodes(ByVal theTree As TreeView, ByVal nodeList As List(Of TreeNode))

        ' iterates through the treeview's primary treenodes 
        For Each node As TreeNode In theTree.Nodes
            ' adds the tree node to the list
            nodeList.Add(node)

            ' we found child nodes, so recursively call this
            ' function, passing in the child nodes
            If (node.Nodes.Count > 0) Then
                GetNodes(node, nodeList)
            End If
        Next
    End Sub
    ''' <summary>
    ''' This overload walks a node's children, so recursion continues below the top level of the
    ''' tree.
    ''' </summary>
    Private Sub GetNodes(ByVal startingNode As TreeNode, ByVal nodeList As List(Of TreeNode))

        ' iterates through the treenodes
        For Each node As TreeNode In startingNode.Nodes
            ' adds the tree node to the list
            nodeList.Add(node)

            ' we found child nodes, so recursively call this
            ' function, passing in the child nodes
            If (node.Nodes.Count > 0) Then
                GetNodes(node, nodeList)
            End If
        Next
    End Sub

#End Region

End Class
