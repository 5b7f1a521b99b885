Module modGlobal
    'PURPOSE: Clears all controls on passed in form or frame
    Public Sub ClearFormControls(ByVal frm As Control)
        For Each ctl As Control In frm.Controls
            ClearFormControls(ctl)
            If TypeOf ctl Is TextBox Then CType(ctl, TextBox).Text = ""
            If TypeOf ctl Is ComboBox Then CType(ctl, ComboBox).SelectedIndex = -1
            If TypeOf ctl Is DateTimePicker Then CType(ctl, DateTimePicker).Text = ""
            If TypeOf ctl Is DateTimePicker Then CType(ctl, DateTimePicker).Value = Now
            If TypeOf ctl Is CheckBox Then CType(ctl, CheckBox).Checked = False
            If TypeOf ctl Is RadioButton Then CType(ctl, RadioButton).Checked = False
            If TypeOf ctl Is ListBox Then CType(ctl, ListBox).SelectedIndex = -1
            If TypeOf ctl Is RichTextBox Then CType(ctl, RichTextBox).Text = ""
        Next
    End Sub
    Public Sub gfn_EnterTab(ByVal frm As Control) 'Turns any enter key press to a tab
        For Each ctl As Control In frm.Controls
            gfn_EnterTab(ctl)
            AddHandler ctl.KeyDown, AddressOf GeneralKeyHandler
        Next
    End Sub
    Public Sub GeneralKeyHandler(ByVal sender As [Object], ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Checks  that the enter key was pressed.        
        If (e.KeyCode = Keys.Enter) Then
            'SendKeys.Send will emulate the pressing of TAB_.
            'SendKeys.Send("+{TAB}") is the equivelent of pressing Shift TAB_.
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub
    'PURPOSE: Returns 'True' Is the sent value is 'Null', 'Empty',
    '         or only contains spaces.  Returns 'False' otherwise
    Public Function IsBlank(ByVal inString As String)
        Return System.String.IsNullOrEmpty(Trim(inString))
    End Function
    'PURPOSE: Returns the text with each character that a file name cannot hold turned into "-"
    Public Function ValidFileName(ByVal inString As String) As String
        Return String.Join("-", inString.Split(System.IO.Path.GetInvalidFileNameChars()))
    End Function
    Public Function GetDBValue(ByVal dataRow As DataRow, ByVal itemName As String) As String

        'Exit if row is nothing
        If dataRow Is Nothing Then Return ""

        'value in datarow
        'If dValue = dbNull then use empty string
        If IsDBNull(dataRow.Item(itemName)) Then Return ""

        'value found so use it
        Return dataRow.Item(itemName)

    End Function
    Public Function GetDBPathFromConnectionString(ByVal ConnectionString As String) As String
        Dim intPosition As Integer = InStr(ConnectionString, "Data Source=", CompareMethod.Text) + 12
        If ConnectionString.Contains("|DataDirectory|") Then
            Return Application.StartupPath
        Else
            Return New System.IO.FileInfo(Mid(ConnectionString, intPosition, Len(ConnectionString) - intPosition + 1)).DirectoryName
        End If


    End Function
    Public Function GetOSVersion() As String 'Returns the PC OS version
        ' Get OperatingSystem information from the system namespace.
        Dim os As OperatingSystem = Environment.OSVersion
        ' Minor version number of the OS.
        Dim minor As Integer = Environment.OSVersion.Version.Minor

        ' Get the platform and test it.
        Select Case os.Platform
            Case PlatformID.Win32S
                Return "Win 3.1"

            Case PlatformID.Win32Windows
                ' Test the Minor (%=minor version number) on 9x/Me systems.
                If minor = 0 Then
                    Return "Win95"
                ElseIf minor = 10 Then
                    Return "Win98"
                ElseIf minor = 90 Then
                    Return "WinME"
                Else
                    Return "Unknown"
                End If

            Case PlatformID.Win32NT
                ' Test the Major (%=major version number.%=minor...) to 
                ' find the actual windows version.

                Select Case (Environment.OSVersion.Version.Major)
                    Case 3
                        Return "NT 3.51"
                    Case 4
                        Return "NT 4.0"
                    Case 5
                        ' 2000, XP, Server 2003
                        ' Windows 2000 is 5.

                        Select Case (Environment.OSVersion.Version.Minor)
                            Case 0
                                Return "Win2000"
                            Case 1
                                Return "WinXP"
                            Case 2
                                Return "Win2003"
                        End Select
                    Case 6
                        ' Vista/Windows Server 2008
                        Return "Vista/Win2008Server"
                    Case Else
                        Return "Unknown"
                End Select

            Case PlatformID.WinCE
                Return "Win CE"

        End Select

        Return "Unknown"

    End Function
    Public Sub LoadTreeViewNodes(ByVal tvw As TreeView) 'Loads the 1st level of nodes.  Subsequent child nodes are loaded in the Form As the user clicks the node.

        'Get each parent
        Dim strSQL As String = "SELECT * FROM PropertySections"
        Dim adpt As New OleDb.OleDbDataAdapter(strSQL, My.Settings.PIGData1ConnectionString)
        Dim dt As New DataTable
        adpt.Fill(dt)
        tvw.Nodes.Clear()
        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                tvw.Nodes.Add(i, dt.Rows(i)("SectionName").ToString)
            Next
        End If
        adpt.Dispose()
        dt.Dispose()
        tvw.CollapseAll()

    End Sub
    Public Function GetAllNodes(ByVal tree As TreeView) As List(Of TreeNode) 'Returns a list of all the nodes in the passed treeview

        Dim nodeList As New List(Of TreeNode)
        GetNodes(tree, nodeList)
        Return nodeList

    End Function
    Public Sub GetNodes(ByVal theTree As TreeView, ByVal nodeList As List(Of TreeNode))

        For Each aNode As TreeNode In theTree.Nodes
            nodeList.Add(aNode)
            If aNode.Nodes.Count > 0 Then
                GetNodes(aNode, nodeList)
            End If
        Next aNode

    End Sub
    Public Sub GetNodes(ByVal startingNode As TreeNode, ByVal nodeList As List(Of TreeNode))

        For Each aNode As TreeNode In startingNode.Nodes
            nodeList.Add(aNode)
            If aNode.Nodes.Count > 0 Then
                GetNodes(aNode, nodeList)
            End If
        Next aNode

    End Sub
    Public Sub GetCompanyName() 'Gets the company's name and report folder from the Company table in the database.

        frmMain.CompanyTableAdapter.Fill(frmMain.PIGData1DataSet.Company)
        If frmMain.PIGData1DataSet.Tables("Company").Rows.Count > 0 Then
            Dim objRow As PIGData1DataSet.CompanyRow
            objRow = CType(frmMain.PIGData1DataSet.Tables("Company").Rows(0), PIGData1DataSet.CompanyRow)
            If Not objRow.IsNull("CoName") Then
                frmMain.g_CmpName = objRow.CoName
            Else : frmMain.g_CmpName = String.Empty
            End If
            If Not objRow.IsNull("CoSaveToFolder") Then
                frmMain.g_InspectionReportPath = objRow.CoSaveToFolder
            Else : frmMain.g_InspectionReportPath = String.Empty
            End If
        End If

    End Sub
End Module
