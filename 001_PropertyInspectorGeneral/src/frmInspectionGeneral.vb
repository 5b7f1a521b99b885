' Collects the general details of a property inspection: client, address, fee, agent, date and
' time, home facts and a picture path. On load it sets default field values, fills frmMain's
' shared client table if it is empty, binds the client combo to it, and then branches on FormMode.
' "New" preselects frmMain.g_SelectedClientID; any other value reads the InspHeader row matching
' that client and frmMain.g_OpenInspectionAddress and copies it into the controls. FormMode must
' be set before the form is shown, because Load reads it.
Imports System.Data.OleDb

Public Class frmInspectionGeneral

    Public FormMode As String = String.Empty
    Private tmpClientID As Long = 0
    Private tmpClientFirstName1 As String = String.Empty
    Private tmpClientLastName1 As String = String.Empty

    Private Sub frmInspectionGeneral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor
        Me.WindowState = FormWindowState.Maximized

        gfn_EnterTab(Me)

        ' Defaults are set before the mode branch, so a new inspection starts with today's date
        ' and a zero fee, and the existing-inspection path overwrites them.
        txtAddr2.Text = String.Empty
        txtCity.Text = String.Empty
        txtState.Text = String.Empty
        txtZip.Text = String.Empty
        txtFeeCharged.Value = 0.0
        txtAgentName.Text = String.Empty
        datpkrInspDate.Value = Date.Today
        datpkrInspTime.Text = String.Empty
        txtHomeAge.Text = String.Empty
        txtWeather.Text = String.Empty
        txtSqFt.Text = String.Empty
        txtPicPath1.Text = String.Empty

        ' The table is filled only when it has no rows, so clients already loaded on frmMain are
        ' reused; binding follows so the combo always has rows to show.
        If frmMain.PIGData1DataSet.Clients.Rows.Count = 0 Then
            frmMain.ClientsTableAdapter.Fill(frmMain.PIGData1DataSet.Clients)
        End If
        cboClients.SetDataBinding(frmMain.PIGData1DataSet, "Clients")

        ' Any value other than "New", including the empty default, takes the existing-inspection
        ' path.
        If FormMode = "New" Then
            ProcessNewLoad()
        Else
            ProcessExistingLoad()
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ProcessNewLoad()
        ' The prompt set cboClients.Text before SetDataBinding above, so the client is chosen again.
        cboClients.Value = frmMain.g_SelectedClientID
        txtFeeCharged.Select()
    End Sub

    Private Sub ProcessExistingLoad()

        Dim sql1 As String = String.Empty
        Dim da1 As OleDbDataAdapter = Nothing
        Dim dt1 As DataTable = Nothing

        ' OleDb binds ? placeholders by position, so the parameters below must be added in this
        ' order; their names are not used for matching.
        sql1 = "SELECT * FROM InspHeader WHERE ClientID=? and Address1=?"

        da1 = New OleDbDataAdapter(sql1, My.Settings.PIGData1ConnectionString)
        da1.SelectCommand.Parameters.AddWithValue("@ClientID", frmMain.g_SelectedClientID)
        da1.SelectCommand.Parameters.AddWithValue("@Address1", frmMain.g_OpenInspectionAddress)
        dt1 = New DataTable
        da1.Fill(dt1)

        ' If several headers match, only the first row is used.
        If dt1.Rows.Count > 0 Then
            'existing inspection loading

            Dim sql2 As String = String.Empty
            sql2 = "SELECT FirstName1,Phone FROM Clients WHERE ID=?"
            Dim da2 As New OleDbDataAdapter(sql2, My.Settings.PIGData1ConnectionString)
            da2.SelectCommand.Parameters.AddWithValue("@ID", frmMain.g_SelectedClientID)
            Dim dt2 As New DataTable
            da2.Fill(dt2)

            ' Name and phone come from the Clients table, while the address and inspection facts
            ' come from the header row.
            txtClientID.Value = frmMain.g_SelectedClientID
            cboClients.Value = frmMain.g_SelectedClientID
            txtFirstName.Text = dt2.Rows(0)("FirstName1").ToString
            txtPhone1.Text = dt2.Rows(0)("Phone").ToString

            txtAddr1.Text = dt1.Rows(0)("Address1").ToString
            txtAddr2.Text = dt1.Rows(0)("Address2").ToString
            txtCity.Text = dt1.Rows(0)("City").ToString
            txtState.Text = dt1.Rows(0)("State").ToString
            txtZip.Text = dt1.Rows(0)("Zip").ToString

            txtFeeCharged.Text = dt1.Rows(0)("Fee").ToString
            txtAgentName.Text = dt1.Rows(0)("AgentName").ToString
            ' InspDate holds both date and time; it is turned into text and parsed again with
            ' CDate, and the same value feeds both pickers so that each shows its own part.
            datpkrInspDate.Text = CStr(CDate(dt1.Rows(0)("InspDate").ToString))
            datpkrInspTime.Text = CStr(CDate(dt1.Rows(0)("InspDate").ToString))

            txtHomeAge.Text = dt1.Rows(0)("AgeOfHome").ToString
            txtSqFt.Text = dt1.Rows(0)("SqFeet").ToString
            txtBedsBaths.Text = dt1.Rows(0)("BedsBaths").ToString
            txtWeather.Text = dt1.Rows(0)("Weather").ToString
            txtOutsideTemp.Text = dt1.Rows(0)("OutsideTemp").ToString

            txtPicPath1.Text = dt1.Rows(0)("PicPath1").ToString

            ' The check mark shows whether a picture path is stored.
            If txtPicPath1.Text = String.Empty Then
                picCheckMark.Visible = False
            Else
                picCheckMark.Visible = True
            End If

        Else
            'this should not happen
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Both checks always run, so the client and address errors can appear together; the result is
    ''' True only when a client other than the "Select Client" placeholder is chosen and Address1 is
    ''' not blank.
    ''' </summary>
    Private Function ValidateForm()

        Dim validForm As Boolean = True

        If IsBlank(cboClients.Text) Or cboClients.Text = "Select Client" Then
            validForm = False
            ErrorProvider1.SetError(cboClients, "Client selection is required.")
        End If
        If IsBlank(txtAddr1.Text) Then
            validForm = False
            ErrorProvider1.SetError(txtAddr1, "Address Line 1 is required.")
        End If

        Return validForm

    End Function

    Private Sub btnPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPicture.Click

        ' The dialog opens in the user's Pictures folder and preselects the stored path when there
        ' is one.
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath _
             (Environment.SpecialFolder.MyPictures)
        OpenFileDialog1.Filter = _
             "All Files|*.*|JPG Files (*.jpg)|*.jpg|GIF Files(*.gif)|*.gif|Bitmap Files(*.bmp)|*.bmp|PNG Files(*.png)|*.png"
        OpenFileDialog1.FileName = String.Empty
        If txtPicPath1.Text <> String.Empty Then OpenFileDialog1.FileName = txtPicPath1.Text

        ' On cancel the previous path and check mark stay unchanged.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtPicPath1.Text = OpenFileDialog1.FileName
            picCheckMark.Visible = True
        End If

    End Sub

End Class
