<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInspectionGeneral
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInspectionGeneral))
        Dim cboClients_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.txtPicPath1 = New System.Windows.Forms.TextBox()
        Me.txtSqFt = New System.Windows.Forms.TextBox()
        Me.txtHomeAge = New System.Windows.Forms.TextBox()
        Me.datpkrInspDate = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.txtAgentName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblAgeOfHome = New System.Windows.Forms.Label()
        Me.txtFeeCharged = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.gbxInspection = New System.Windows.Forms.GroupBox()
        Me.txtZip = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.picCheckMark = New System.Windows.Forms.PictureBox()
        Me.btnPicture = New System.Windows.Forms.Button()
        Me.txtAddr1 = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAddr2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gbxInspDetails = New System.Windows.Forms.GroupBox()
        Me.txtWeather = New System.Windows.Forms.TextBox()
        Me.datpkrInspTime = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.txtOutsideTemp = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBedsBaths = New System.Windows.Forms.TextBox()
        Me.cboClients = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.gbxClient = New System.Windows.Forms.GroupBox()
        Me.txtPhone1 = New Janus.Windows.GridEX.EditControls.MaskedEditBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.txtClientID = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.gbxInspection.SuspendLayout()
        CType(Me.picCheckMark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxInspDetails.SuspendLayout()
        CType(Me.cboClients, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxClient.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPicPath1
        '
        Me.txtPicPath1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPicPath1.Location = New System.Drawing.Point(415, 48)
        Me.txtPicPath1.MaxLength = 255
        Me.txtPicPath1.Name = "txtPicPath1"
        Me.txtPicPath1.Size = New System.Drawing.Size(250, 22)
        Me.txtPicPath1.TabIndex = 6
        Me.txtPicPath1.Visible = False
        '
        'txtSqFt
        '
        Me.txtSqFt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSqFt.Location = New System.Drawing.Point(98, 133)
        Me.txtSqFt.MaxLength = 30
        Me.txtSqFt.Name = "txtSqFt"
        Me.txtSqFt.Size = New System.Drawing.Size(101, 22)
        Me.txtSqFt.TabIndex = 5
        '
        'txtHomeAge
        '
        Me.txtHomeAge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomeAge.Location = New System.Drawing.Point(98, 105)
        Me.txtHomeAge.MaxLength = 30
        Me.txtHomeAge.Name = "txtHomeAge"
        Me.txtHomeAge.Size = New System.Drawing.Size(179, 22)
        Me.txtHomeAge.TabIndex = 4
        '
        'datpkrInspDate
        '
        Me.datpkrInspDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.datpkrInspDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datpkrInspDate.Location = New System.Drawing.Point(98, 77)
        Me.datpkrInspDate.Name = "datpkrInspDate"
        Me.datpkrInspDate.Size = New System.Drawing.Size(101, 22)
        Me.datpkrInspDate.TabIndex = 2
        Me.datpkrInspDate.Value = New Date(2012, 3, 19, 0, 0, 0, 0)
        Me.datpkrInspDate.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        '
        'txtAgentName
        '
        Me.txtAgentName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgentName.Location = New System.Drawing.Point(98, 49)
        Me.txtAgentName.MaxLength = 30
        Me.txtAgentName.Name = "txtAgentName"
        Me.txtAgentName.Size = New System.Drawing.Size(213, 22)
        Me.txtAgentName.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(363, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 16)
        Me.Label14.TabIndex = 136
        Me.Label14.Text = "Weather"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(34, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 16)
        Me.Label12.TabIndex = 135
        Me.Label12.Text = "Sq. Feet"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(25, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 16)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = "Insp. Date"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 133
        Me.Label10.Text = "Agent Name"
        '
        'lblAgeOfHome
        '
        Me.lblAgeOfHome.AutoSize = True
        Me.lblAgeOfHome.BackColor = System.Drawing.Color.Transparent
        Me.lblAgeOfHome.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgeOfHome.Location = New System.Drawing.Point(9, 108)
        Me.lblAgeOfHome.Name = "lblAgeOfHome"
        Me.lblAgeOfHome.Size = New System.Drawing.Size(83, 16)
        Me.lblAgeOfHome.TabIndex = 132
        Me.lblAgeOfHome.Text = "Age of Home"
        '
        'txtFeeCharged
        '
        Me.txtFeeCharged.DecimalDigits = 2
        Me.txtFeeCharged.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFeeCharged.Location = New System.Drawing.Point(99, 21)
        Me.txtFeeCharged.MaxLength = 10
        Me.txtFeeCharged.Name = "txtFeeCharged"
        Me.txtFeeCharged.Size = New System.Drawing.Size(100, 22)
        Me.txtFeeCharged.TabIndex = 0
        Me.txtFeeCharged.Text = "0.00"
        Me.txtFeeCharged.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtFeeCharged.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 16)
        Me.Label15.TabIndex = 142
        Me.Label15.Text = "Fee Charged"
        '
        'gbxInspection
        '
        Me.gbxInspection.Controls.Add(Me.txtZip)
        Me.gbxInspection.Controls.Add(Me.picCheckMark)
        Me.gbxInspection.Controls.Add(Me.btnPicture)
        Me.gbxInspection.Controls.Add(Me.txtAddr1)
        Me.gbxInspection.Controls.Add(Me.txtState)
        Me.gbxInspection.Controls.Add(Me.txtCity)
        Me.gbxInspection.Controls.Add(Me.Label1)
        Me.gbxInspection.Controls.Add(Me.Label3)
        Me.gbxInspection.Controls.Add(Me.txtPicPath1)
        Me.gbxInspection.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxInspection.Location = New System.Drawing.Point(12, 104)
        Me.gbxInspection.Name = "gbxInspection"
        Me.gbxInspection.Size = New System.Drawing.Size(692, 91)
        Me.gbxInspection.TabIndex = 1
        Me.gbxInspection.TabStop = False
        Me.gbxInspection.Text = "Inspection Address"
        '
        'txtZip
        '
        Me.txtZip.DecimalDigits = 0
        Me.txtZip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.FormatMask = Janus.Windows.GridEX.NumericEditFormatMask.General
        Me.txtZip.Location = New System.Drawing.Point(297, 49)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(86, 22)
        Me.txtZip.TabIndex = 4
        Me.txtZip.Text = "0"
        Me.txtZip.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtZip.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'picCheckMark
        '
        Me.picCheckMark.BackColor = System.Drawing.Color.Transparent
        Me.picCheckMark.Image = CType(resources.GetObject("picCheckMark.Image"), System.Drawing.Image)
        Me.picCheckMark.Location = New System.Drawing.Point(502, 23)
        Me.picCheckMark.Name = "picCheckMark"
        Me.picCheckMark.Size = New System.Drawing.Size(20, 20)
        Me.picCheckMark.TabIndex = 130
        Me.picCheckMark.TabStop = False
        Me.picCheckMark.Visible = False
        '
        'btnPicture
        '
        Me.btnPicture.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPicture.Image = CType(resources.GetObject("btnPicture.Image"), System.Drawing.Image)
        Me.btnPicture.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPicture.Location = New System.Drawing.Point(415, 20)
        Me.btnPicture.Name = "btnPicture"
        Me.btnPicture.Size = New System.Drawing.Size(84, 24)
        Me.btnPicture.TabIndex = 5
        Me.btnPicture.Text = " Picture"
        Me.btnPicture.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPicture.UseVisualStyleBackColor = True
        '
        'txtAddr1
        '
        Me.txtAddr1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr1.Location = New System.Drawing.Point(98, 21)
        Me.txtAddr1.MaxLength = 30
        Me.txtAddr1.Name = "txtAddr1"
        Me.txtAddr1.Size = New System.Drawing.Size(285, 22)
        Me.txtAddr1.TabIndex = 0
        '
        'txtState
        '
        Me.txtState.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(257, 49)
        Me.txtState.MaxLength = 2
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(34, 22)
        Me.txtState.TabIndex = 3
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(98, 49)
        Me.txtCity.MaxLength = 25
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(153, 22)
        Me.txtCity.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(51, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 16)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "C/S/Z"
        '
        'txtAddr2
        '
        Me.txtAddr2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr2.Location = New System.Drawing.Point(380, 158)
        Me.txtAddr2.MaxLength = 30
        Me.txtAddr2.Name = "txtAddr2"
        Me.txtAddr2.Size = New System.Drawing.Size(285, 22)
        Me.txtAddr2.TabIndex = 1
        Me.txtAddr2.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(311, 161)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 16)
        Me.Label2.TabIndex = 115
        Me.Label2.Text = "Address 2"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(36, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "Address"
        '
        'gbxInspDetails
        '
        Me.gbxInspDetails.Controls.Add(Me.txtWeather)
        Me.gbxInspDetails.Controls.Add(Me.datpkrInspTime)
        Me.gbxInspDetails.Controls.Add(Me.txtOutsideTemp)
        Me.gbxInspDetails.Controls.Add(Me.Label6)
        Me.gbxInspDetails.Controls.Add(Me.Label5)
        Me.gbxInspDetails.Controls.Add(Me.txtBedsBaths)
        Me.gbxInspDetails.Controls.Add(Me.txtFeeCharged)
        Me.gbxInspDetails.Controls.Add(Me.txtAddr2)
        Me.gbxInspDetails.Controls.Add(Me.Label2)
        Me.gbxInspDetails.Controls.Add(Me.lblAgeOfHome)
        Me.gbxInspDetails.Controls.Add(Me.Label10)
        Me.gbxInspDetails.Controls.Add(Me.Label15)
        Me.gbxInspDetails.Controls.Add(Me.Label11)
        Me.gbxInspDetails.Controls.Add(Me.Label12)
        Me.gbxInspDetails.Controls.Add(Me.txtSqFt)
        Me.gbxInspDetails.Controls.Add(Me.Label14)
        Me.gbxInspDetails.Controls.Add(Me.txtHomeAge)
        Me.gbxInspDetails.Controls.Add(Me.txtAgentName)
        Me.gbxInspDetails.Controls.Add(Me.datpkrInspDate)
        Me.gbxInspDetails.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxInspDetails.Location = New System.Drawing.Point(12, 201)
        Me.gbxInspDetails.Name = "gbxInspDetails"
        Me.gbxInspDetails.Size = New System.Drawing.Size(692, 201)
        Me.gbxInspDetails.TabIndex = 2
        Me.gbxInspDetails.TabStop = False
        Me.gbxInspDetails.Text = "Inspection Information"
        '
        'txtWeather
        '
        Me.txtWeather.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeather.Location = New System.Drawing.Point(426, 19)
        Me.txtWeather.MaxLength = 30
        Me.txtWeather.Name = "txtWeather"
        Me.txtWeather.Size = New System.Drawing.Size(239, 22)
        Me.txtWeather.TabIndex = 7
        '
        'datpkrInspTime
        '
        Me.datpkrInspTime.CustomFormat = "hh:mm tt"
        Me.datpkrInspTime.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.datpkrInspTime.DropDownCalendar.FirstMonth = New Date(2008, 3, 1, 0, 0, 0, 0)
        Me.datpkrInspTime.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.datpkrInspTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datpkrInspTime.IsNullDate = True
        Me.datpkrInspTime.Location = New System.Drawing.Point(205, 77)
        Me.datpkrInspTime.Name = "datpkrInspTime"
        Me.datpkrInspTime.Nullable = True
        Me.datpkrInspTime.ShowDropDown = False
        Me.datpkrInspTime.ShowUpDown = True
        Me.datpkrInspTime.Size = New System.Drawing.Size(86, 22)
        Me.datpkrInspTime.TabIndex = 3
        Me.datpkrInspTime.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        '
        'txtOutsideTemp
        '
        Me.txtOutsideTemp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutsideTemp.Location = New System.Drawing.Point(426, 47)
        Me.txtOutsideTemp.MaxLength = 30
        Me.txtOutsideTemp.Name = "txtOutsideTemp"
        Me.txtOutsideTemp.Size = New System.Drawing.Size(239, 22)
        Me.txtOutsideTemp.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(328, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 16)
        Me.Label6.TabIndex = 146
        Me.Label6.Text = "Outside Temp."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 16)
        Me.Label5.TabIndex = 144
        Me.Label5.Text = "Beds/Baths"
        '
        'txtBedsBaths
        '
        Me.txtBedsBaths.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBedsBaths.Location = New System.Drawing.Point(98, 161)
        Me.txtBedsBaths.MaxLength = 30
        Me.txtBedsBaths.Name = "txtBedsBaths"
        Me.txtBedsBaths.Size = New System.Drawing.Size(101, 22)
        Me.txtBedsBaths.TabIndex = 6
        '
        'cboClients
        '
        cboClients_DesignTimeLayout.LayoutString = resources.GetString("cboClients_DesignTimeLayout.LayoutString")
        Me.cboClients.DesignTimeLayout = cboClients_DesignTimeLayout
        Me.cboClients.DisplayMember = "LastName1"
        Me.cboClients.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClients.Location = New System.Drawing.Point(99, 19)
        Me.cboClients.Name = "cboClients"
        Me.cboClients.SelectedIndex = -1
        Me.cboClients.SelectedItem = Nothing
        Me.cboClients.Size = New System.Drawing.Size(219, 22)
        Me.cboClients.TabIndex = 0
        Me.cboClients.Text = "Multi-Col Combo"
        Me.cboClients.ValueMember = "ID"
        Me.cboClients.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'gbxClient
        '
        Me.gbxClient.Controls.Add(Me.txtPhone1)
        Me.gbxClient.Controls.Add(Me.Label8)
        Me.gbxClient.Controls.Add(Me.Label7)
        Me.gbxClient.Controls.Add(Me.txtFirstName)
        Me.gbxClient.Controls.Add(Me.txtClientID)
        Me.gbxClient.Controls.Add(Me.Label4)
        Me.gbxClient.Controls.Add(Me.cboClients)
        Me.gbxClient.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxClient.Location = New System.Drawing.Point(12, 12)
        Me.gbxClient.Name = "gbxClient"
        Me.gbxClient.Size = New System.Drawing.Size(692, 86)
        Me.gbxClient.TabIndex = 0
        Me.gbxClient.TabStop = False
        Me.gbxClient.Text = "Client"
        '
        'txtPhone1
        '
        Me.txtPhone1.BackColor = System.Drawing.Color.LightGray
        Me.txtPhone1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone1.Location = New System.Drawing.Point(331, 47)
        Me.txtPhone1.Mask = "!(###) 000-0000"
        Me.txtPhone1.MaxLength = 10
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.ReadOnly = True
        Me.txtPhone1.Size = New System.Drawing.Size(182, 22)
        Me.txtPhone1.TabIndex = 153
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(231, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 16)
        Me.Label8.TabIndex = 152
        Me.Label8.Text = "Primary Phone"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(51, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 16)
        Me.Label7.TabIndex = 151
        Me.Label7.Text = "Client"
        '
        'txtFirstName
        '
        Me.txtFirstName.BackColor = System.Drawing.Color.LightGray
        Me.txtFirstName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.Location = New System.Drawing.Point(331, 19)
        Me.txtFirstName.MaxLength = 30
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.ReadOnly = True
        Me.txtFirstName.Size = New System.Drawing.Size(182, 22)
        Me.txtFirstName.TabIndex = 150
        '
        'txtClientID
        '
        Me.txtClientID.BackColor = System.Drawing.Color.LightGray
        Me.txtClientID.DecimalDigits = 0
        Me.txtClientID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientID.Location = New System.Drawing.Point(99, 47)
        Me.txtClientID.MaxLength = 10
        Me.txtClientID.Name = "txtClientID"
        Me.txtClientID.ReadOnly = True
        Me.txtClientID.Size = New System.Drawing.Size(100, 22)
        Me.txtClientID.TabIndex = 149
        Me.txtClientID.Text = "0"
        Me.txtClientID.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtClientID.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(36, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 16)
        Me.Label4.TabIndex = 148
        Me.Label4.Text = "Client ID"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmInspectionGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 417)
        Me.Controls.Add(Me.gbxClient)
        Me.Controls.Add(Me.gbxInspDetails)
        Me.Controls.Add(Me.gbxInspection)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInspectionGeneral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Inspection Setup"
        Me.gbxInspection.ResumeLayout(False)
        Me.gbxInspection.PerformLayout()
        CType(Me.picCheckMark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxInspDetails.ResumeLayout(False)
        Me.gbxInspDetails.PerformLayout()
        CType(Me.cboClients, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxClient.ResumeLayout(False)
        Me.gbxClient.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtPicPath1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSqFt As System.Windows.Forms.TextBox
    Friend WithEvents txtHomeAge As System.Windows.Forms.TextBox
    Friend WithEvents datpkrInspDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents txtAgentName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblAgeOfHome As System.Windows.Forms.Label
    Friend WithEvents txtFeeCharged As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents gbxInspection As System.Windows.Forms.GroupBox
    Friend WithEvents txtAddr1 As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAddr2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gbxInspDetails As System.Windows.Forms.GroupBox
    Friend WithEvents cboClients As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents gbxClient As System.Windows.Forms.GroupBox
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtClientID As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtOutsideTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBedsBaths As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPhone1 As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents datpkrInspTime As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents picCheckMark As System.Windows.Forms.PictureBox
    Friend WithEvents btnPicture As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtWeather As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As Janus.Windows.GridEX.EditControls.NumericEditBox
End Class
