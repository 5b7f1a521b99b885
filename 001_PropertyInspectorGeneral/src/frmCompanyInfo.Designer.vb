<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyInfo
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
        Dim CoNameLabel As System.Windows.Forms.Label
        Dim CoAddr1Label As System.Windows.Forms.Label
        Dim CoEmailLabel As System.Windows.Forms.Label
        Dim CoFaxLabel As System.Windows.Forms.Label
        Dim CoPhoneLabel As System.Windows.Forms.Label
        Dim CoWebSiteLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim ContNameLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompanyInfo))
        Dim UiComboBoxItem1 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem2 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem3 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem4 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.UiTab1 = New Janus.Windows.UI.Tab.UITab()
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage()
        Me.txtContactName = New System.Windows.Forms.TextBox()
        Me.CoLicenses = New System.Windows.Forms.TextBox()
        Me.CoNameTextBox = New System.Windows.Forms.TextBox()
        Me.CoAddr1TextBox = New System.Windows.Forms.TextBox()
        Me.CoWebSiteTextBox = New System.Windows.Forms.TextBox()
        Me.CoAddr2TextBox = New System.Windows.Forms.TextBox()
        Me.CoAddr3TextBox = New System.Windows.Forms.TextBox()
        Me.CoEmailTextBox = New System.Windows.Forms.TextBox()
        Me.CoPhoneTextBox = New System.Windows.Forms.TextBox()
        Me.CoFaxTextBox = New System.Windows.Forms.TextBox()
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage()
        Me.txtDefaultMsg = New System.Windows.Forms.TextBox()
        Me.txtReplyToAddr = New System.Windows.Forms.TextBox()
        Me.txtOutgoingServer = New System.Windows.Forms.TextBox()
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage()
        Me.picCompanyLogo = New System.Windows.Forms.PictureBox()
        Me.btnBrowsePic1 = New System.Windows.Forms.Button()
        Me.txtLogoPath = New System.Windows.Forms.TextBox()
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtSaveToFolder = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkIncludeSummary = New System.Windows.Forms.CheckBox()
        Me.chkIncludeDisclaimer = New System.Windows.Forms.CheckBox()
        Me.chkIncludeTOC = New System.Windows.Forms.CheckBox()
        Me.chkIncludeIntro = New System.Windows.Forms.CheckBox()
        Me.chkIncludeDef = New System.Windows.Forms.CheckBox()
        Me.chkIncludeCover = New System.Windows.Forms.CheckBox()
        Me.gbxDefaults = New System.Windows.Forms.GroupBox()
        Me.cboReportType = New Janus.Windows.EditControls.UIComboBox()
        Me.cboReportOutput = New Janus.Windows.EditControls.UIComboBox()
        Me.lblReportType = New System.Windows.Forms.Label()
        Me.lblReportOutput = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CoNameLabel = New System.Windows.Forms.Label()
        CoAddr1Label = New System.Windows.Forms.Label()
        CoEmailLabel = New System.Windows.Forms.Label()
        CoFaxLabel = New System.Windows.Forms.Label()
        CoPhoneLabel = New System.Windows.Forms.Label()
        CoWebSiteLabel = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        ContNameLabel = New System.Windows.Forms.Label()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab1.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.UiTabPage2.SuspendLayout()
        Me.UiTabPage3.SuspendLayout()
        CType(Me.picCompanyLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbxDefaults.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CoNameLabel
        '
        CoNameLabel.AutoSize = True
        CoNameLabel.BackColor = System.Drawing.Color.Transparent
        CoNameLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CoNameLabel.Location = New System.Drawing.Point(27, 24)
        CoNameLabel.Name = "CoNameLabel"
        CoNameLabel.Size = New System.Drawing.Size(97, 15)
        CoNameLabel.TabIndex = 16
        CoNameLabel.Text = "Company Name"
        '
        'CoWebSiteLabel
        '
        CoWebSiteLabel.AutoSize = True
        CoWebSiteLabel.BackColor = System.Drawing.Color.Transparent
        CoWebSiteLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CoWebSiteLabel.Location = New System.Drawing.Point(68, 214)
        CoWebSiteLabel.Name = "CoWebSiteLabel"
        CoWebSiteLabel.Size = New System.Drawing.Size(56, 15)
        CoWebSiteLabel.TabIndex = 28
        CoWebSiteLabel.Text = "Web Site"
        '
        'CoAddr1Label
        '
        CoAddr1Label.AutoSize = True
        CoAddr1Label.BackColor = System.Drawing.Color.Transparent
        CoAddr1Label.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CoAddr1Label.Location = New System.Drawing.Point(71, 79)
        CoAddr1Label.Name = "CoAddr1Label"
        CoAddr1Label.Size = New System.Drawing.Size(53, 15)
        CoAddr1Label.TabIndex = 17
        CoAddr1Label.Text = "Address"
        '
        'CoEmailLabel
        '
        CoEmailLabel.AutoSize = True
        CoEmailLabel.BackColor = System.Drawing.Color.Transparent
        CoEmailLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CoEmailLabel.Location = New System.Drawing.Point(85, 187)
        CoEmailLabel.Name = "CoEmailLabel"
        CoEmailLabel.Size = New System.Drawing.Size(39, 15)
        CoEmailLabel.TabIndex = 26
        CoEmailLabel.Text = "Email"
        '
        'CoFaxLabel
        '
        CoFaxLabel.AutoSize = True
        CoFaxLabel.BackColor = System.Drawing.Color.Transparent
        CoFaxLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CoFaxLabel.Location = New System.Drawing.Point(98, 160)
        CoFaxLabel.Name = "CoFaxLabel"
        CoFaxLabel.Size = New System.Drawing.Size(26, 15)
        CoFaxLabel.TabIndex = 24
        CoFaxLabel.Text = "Fax"
        '
        'CoPhoneLabel
        '
        CoPhoneLabel.AutoSize = True
        CoPhoneLabel.BackColor = System.Drawing.Color.Transparent
        CoPhoneLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CoPhoneLabel.Location = New System.Drawing.Point(81, 133)
        CoPhoneLabel.Name = "CoPhoneLabel"
        CoPhoneLabel.Size = New System.Drawing.Size(43, 15)
        CoPhoneLabel.TabIndex = 22
        CoPhoneLabel.Text = "Phone"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(21, 24)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(32, 15)
        Label1.TabIndex = 28
        Label1.Text = "Path"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.BackColor = System.Drawing.Color.Transparent
        Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.Location = New System.Drawing.Point(18, 25)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(130, 15)
        Label3.TabIndex = 25
        Label3.Text = "Outgoing Email Server"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.Location = New System.Drawing.Point(48, 79)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(100, 15)
        Label5.TabIndex = 29
        Label5.Text = "Default Message"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.BackColor = System.Drawing.Color.Transparent
        Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.Location = New System.Drawing.Point(30, 52)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(118, 15)
        Label4.TabIndex = 26
        Label4.Text = "Reply To Email Addr."
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New System.Drawing.Point(14, 241)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(110, 15)
        Label2.TabIndex = 30
        Label2.Text = "Licenses/Affiliation"
        '
        'ContNameLabel
        '
        ContNameLabel.AutoSize = True
        ContNameLabel.BackColor = System.Drawing.Color.Transparent
        ContNameLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ContNameLabel.Location = New System.Drawing.Point(38, 51)
        ContNameLabel.Name = "ContNameLabel"
        ContNameLabel.Size = New System.Drawing.Size(86, 15)
        ContNameLabel.TabIndex = 32
        ContNameLabel.Text = "Contact Name"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.Location = New System.Drawing.Point(498, 378)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 27)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = " Ca&ncel"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(408, 378)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(84, 27)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "  &Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'UiTab1
        '
        Me.UiTab1.BackColor = System.Drawing.Color.Transparent
        Me.UiTab1.Location = New System.Drawing.Point(12, 12)
        Me.UiTab1.Name = "UiTab1"
        Me.UiTab1.Size = New System.Drawing.Size(570, 360)
        Me.UiTab1.TabIndex = 2
        Me.UiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3, Me.UiTabPage4})
        Me.UiTab1.VisualStyle = CType(1, Janus.Windows.UI.Tab.TabVisualStyle)
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.txtContactName)
        Me.UiTabPage1.Controls.Add(ContNameLabel)
        Me.UiTabPage1.Controls.Add(Label2)
        Me.UiTabPage1.Controls.Add(Me.CoLicenses)
        Me.UiTabPage1.Controls.Add(Me.CoNameTextBox)
        Me.UiTabPage1.Controls.Add(CoNameLabel)
        Me.UiTabPage1.Controls.Add(Me.CoAddr1TextBox)
        Me.UiTabPage1.Controls.Add(CoWebSiteLabel)
        Me.UiTabPage1.Controls.Add(CoAddr1Label)
        Me.UiTabPage1.Controls.Add(Me.CoWebSiteTextBox)
        Me.UiTabPage1.Controls.Add(Me.CoAddr2TextBox)
        Me.UiTabPage1.Controls.Add(CoEmailLabel)
        Me.UiTabPage1.Controls.Add(Me.CoAddr3TextBox)
        Me.UiTabPage1.Controls.Add(Me.CoEmailTextBox)
        Me.UiTabPage1.Controls.Add(Me.CoPhoneTextBox)
        Me.UiTabPage1.Controls.Add(CoFaxLabel)
        Me.UiTabPage1.Controls.Add(CoPhoneLabel)
        Me.UiTabPage1.Controls.Add(Me.CoFaxTextBox)
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 24)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(568, 335)
        Me.UiTabPage1.StateStyles.FormatStyle.BackColor = System.Drawing.SystemColors.Control
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.Text = "Address"
        '
        'txtContactName
        '
        Me.txtContactName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactName.Location = New System.Drawing.Point(130, 48)
        Me.txtContactName.MaxLength = 50
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(312, 21)
        Me.txtContactName.TabIndex = 1
        '
        'CoLicenses
        '
        Me.CoLicenses.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoLicenses.Location = New System.Drawing.Point(130, 238)
        Me.CoLicenses.MaxLength = 50
        Me.CoLicenses.Name = "CoLicenses"
        Me.CoLicenses.Size = New System.Drawing.Size(312, 21)
        Me.CoLicenses.TabIndex = 9
        '
        'CoNameTextBox
        '
        Me.CoNameTextBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoNameTextBox.Location = New System.Drawing.Point(130, 21)
        Me.CoNameTextBox.MaxLength = 50
        Me.CoNameTextBox.Name = "CoNameTextBox"
        Me.CoNameTextBox.Size = New System.Drawing.Size(312, 21)
        Me.CoNameTextBox.TabIndex = 0
        '
        'CoAddr1TextBox
        '
        Me.CoAddr1TextBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoAddr1TextBox.Location = New System.Drawing.Point(130, 76)
        Me.CoAddr1TextBox.MaxLength = 50
        Me.CoAddr1TextBox.Name = "CoAddr1TextBox"
        Me.CoAddr1TextBox.Size = New System.Drawing.Size(312, 21)
        Me.CoAddr1TextBox.TabIndex = 2
        '
        'CoWebSiteTextBox
        '
        Me.CoWebSiteTextBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoWebSiteTextBox.Location = New System.Drawing.Point(130, 211)
        Me.CoWebSiteTextBox.MaxLength = 50
        Me.CoWebSiteTextBox.Name = "CoWebSiteTextBox"
        Me.CoWebSiteTextBox.Size = New System.Drawing.Size(237, 21)
        Me.CoWebSiteTextBox.TabIndex = 8
        '
        'CoAddr2TextBox
        '
        Me.CoAddr2TextBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoAddr2TextBox.Location = New System.Drawing.Point(130, 103)
        Me.CoAddr2TextBox.MaxLength = 50
        Me.CoAddr2TextBox.Name = "CoAddr2TextBox"
        Me.CoAddr2TextBox.Size = New System.Drawing.Size(312, 21)
        Me.CoAddr2TextBox.TabIndex = 3
        '
        'CoAddr3TextBox
        '
        Me.CoAddr3TextBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoAddr3TextBox.Location = New System.Drawing.Point(463, 103)
        Me.CoAddr3TextBox.MaxLength = 50
        Me.CoAddr3TextBox.Name = "CoAddr3TextBox"
        Me.CoAddr3TextBox.Size = New System.Drawing.Size(47, 21)
        Me.CoAddr3TextBox.TabIndex = 4
        Me.CoAddr3TextBox.Visible = False
        '
        'CoEmailTextBox
        '
        Me.CoEmailTextBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoEmailTextBox.Location = New System.Drawing.Point(130, 184)
        Me.CoEmailTextBox.MaxLength = 50
        Me.CoEmailTextBox.Name = "CoEmailTextBox"
        Me.CoEmailTextBox.Size = New System.Drawing.Size(237, 21)
        Me.CoEmailTextBox.TabIndex = 7
        '
        'CoPhoneTextBox
        '
        Me.CoPhoneTextBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoPhoneTextBox.Location = New System.Drawing.Point(130, 130)
        Me.CoPhoneTextBox.MaxLength = 20
        Me.CoPhoneTextBox.Name = "CoPhoneTextBox"
        Me.CoPhoneTextBox.Size = New System.Drawing.Size(148, 21)
        Me.CoPhoneTextBox.TabIndex = 5
        '
        'CoFaxTextBox
        '
        Me.CoFaxTextBox.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CoFaxTextBox.Location = New System.Drawing.Point(130, 157)
        Me.CoFaxTextBox.MaxLength = 20
        Me.CoFaxTextBox.Name = "CoFaxTextBox"
        Me.CoFaxTextBox.Size = New System.Drawing.Size(148, 21)
        Me.CoFaxTextBox.TabIndex = 6
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.txtDefaultMsg)
        Me.UiTabPage2.Controls.Add(Label5)
        Me.UiTabPage2.Controls.Add(Me.txtReplyToAddr)
        Me.UiTabPage2.Controls.Add(Me.txtOutgoingServer)
        Me.UiTabPage2.Controls.Add(Label4)
        Me.UiTabPage2.Controls.Add(Label3)
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 24)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(550, 335)
        Me.UiTabPage2.StateStyles.FormatStyle.BackColor = System.Drawing.SystemColors.Control
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "Outgoing Email Setup"
        '
        'txtDefaultMsg
        '
        Me.txtDefaultMsg.Location = New System.Drawing.Point(154, 75)
        Me.txtDefaultMsg.MaxLength = 100
        Me.txtDefaultMsg.Multiline = True
        Me.txtDefaultMsg.Name = "txtDefaultMsg"
        Me.txtDefaultMsg.Size = New System.Drawing.Size(287, 161)
        Me.txtDefaultMsg.TabIndex = 30
        '
        'txtReplyToAddr
        '
        Me.txtReplyToAddr.Location = New System.Drawing.Point(154, 48)
        Me.txtReplyToAddr.MaxLength = 100
        Me.txtReplyToAddr.Name = "txtReplyToAddr"
        Me.txtReplyToAddr.Size = New System.Drawing.Size(287, 22)
        Me.txtReplyToAddr.TabIndex = 28
        '
        'txtOutgoingServer
        '
        Me.txtOutgoingServer.Location = New System.Drawing.Point(154, 21)
        Me.txtOutgoingServer.MaxLength = 50
        Me.txtOutgoingServer.Name = "txtOutgoingServer"
        Me.txtOutgoingServer.Size = New System.Drawing.Size(287, 22)
        Me.txtOutgoingServer.TabIndex = 27
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.picCompanyLogo)
        Me.UiTabPage3.Controls.Add(Me.btnBrowsePic1)
        Me.UiTabPage3.Controls.Add(Me.txtLogoPath)
        Me.UiTabPage3.Controls.Add(Label1)
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 24)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(550, 335)
        Me.UiTabPage3.StateStyles.FormatStyle.BackColor = System.Drawing.SystemColors.Control
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "Company Logo"
        '
        'picCompanyLogo
        '
        Me.picCompanyLogo.BackColor = System.Drawing.Color.White
        Me.picCompanyLogo.Location = New System.Drawing.Point(59, 48)
        Me.picCompanyLogo.Name = "picCompanyLogo"
        Me.picCompanyLogo.Size = New System.Drawing.Size(416, 218)
        Me.picCompanyLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCompanyLogo.TabIndex = 59
        Me.picCompanyLogo.TabStop = False
        '
        'btnBrowsePic1
        '
        Me.btnBrowsePic1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowsePic1.Image = CType(resources.GetObject("btnBrowsePic1.Image"), System.Drawing.Image)
        Me.btnBrowsePic1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowsePic1.Location = New System.Drawing.Point(391, 19)
        Me.btnBrowsePic1.Name = "btnBrowsePic1"
        Me.btnBrowsePic1.Size = New System.Drawing.Size(84, 24)
        Me.btnBrowsePic1.TabIndex = 58
        Me.btnBrowsePic1.Text = " &Browse"
        Me.btnBrowsePic1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowsePic1.UseVisualStyleBackColor = True
        '
        'txtLogoPath
        '
        Me.txtLogoPath.Location = New System.Drawing.Point(59, 20)
        Me.txtLogoPath.MaxLength = 50
        Me.txtLogoPath.Name = "txtLogoPath"
        Me.txtLogoPath.Size = New System.Drawing.Size(326, 22)
        Me.txtLogoPath.TabIndex = 29
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.btnBrowse)
        Me.UiTabPage4.Controls.Add(Me.txtSaveToFolder)
        Me.UiTabPage4.Controls.Add(Me.Label6)
        Me.UiTabPage4.Controls.Add(Me.GroupBox1)
        Me.UiTabPage4.Controls.Add(Me.gbxDefaults)
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 24)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(568, 335)
        Me.UiTabPage4.StateStyles.FormatStyle.BackColor = System.Drawing.SystemColors.Control
        Me.UiTabPage4.TabStop = True
        Me.UiTabPage4.Text = "Inspection Report Options"
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowse.Image = CType(resources.GetObject("btnBrowse.Image"), System.Drawing.Image)
        Me.btnBrowse.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowse.Location = New System.Drawing.Point(455, 281)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(84, 27)
        Me.btnBrowse.TabIndex = 57
        Me.btnBrowse.Text = " &Browse"
        Me.btnBrowse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtSaveToFolder
        '
        Me.txtSaveToFolder.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaveToFolder.Location = New System.Drawing.Point(114, 284)
        Me.txtSaveToFolder.MaxLength = 255
        Me.txtSaveToFolder.Name = "txtSaveToFolder"
        Me.txtSaveToFolder.Size = New System.Drawing.Size(335, 21)
        Me.txtSaveToFolder.TabIndex = 52
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(15, 286)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 16)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Save To Folder"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.chkIncludeSummary)
        Me.GroupBox1.Controls.Add(Me.chkIncludeDisclaimer)
        Me.GroupBox1.Controls.Add(Me.chkIncludeTOC)
        Me.GroupBox1.Controls.Add(Me.chkIncludeIntro)
        Me.GroupBox1.Controls.Add(Me.chkIncludeDef)
        Me.GroupBox1.Controls.Add(Me.chkIncludeCover)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(18, 118)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(355, 152)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Inspection Report Options"
        '
        'chkIncludeSummary
        '
        Me.chkIncludeSummary.AutoSize = True
        Me.chkIncludeSummary.Location = New System.Drawing.Point(195, 31)
        Me.chkIncludeSummary.Name = "chkIncludeSummary"
        Me.chkIncludeSummary.Size = New System.Drawing.Size(107, 17)
        Me.chkIncludeSummary.TabIndex = 5
        Me.chkIncludeSummary.Text = "Include Summary"
        Me.chkIncludeSummary.UseVisualStyleBackColor = True
        '
        'chkIncludeDisclaimer
        '
        Me.chkIncludeDisclaimer.AutoSize = True
        Me.chkIncludeDisclaimer.Location = New System.Drawing.Point(195, 57)
        Me.chkIncludeDisclaimer.Name = "chkIncludeDisclaimer"
        Me.chkIncludeDisclaimer.Size = New System.Drawing.Size(112, 17)
        Me.chkIncludeDisclaimer.TabIndex = 4
        Me.chkIncludeDisclaimer.Text = "Include Disclaimer"
        Me.chkIncludeDisclaimer.UseVisualStyleBackColor = True
        '
        'chkIncludeTOC
        '
        Me.chkIncludeTOC.AutoSize = True
        Me.chkIncludeTOC.Location = New System.Drawing.Point(20, 57)
        Me.chkIncludeTOC.Name = "chkIncludeTOC"
        Me.chkIncludeTOC.Size = New System.Drawing.Size(148, 17)
        Me.chkIncludeTOC.TabIndex = 1
        Me.chkIncludeTOC.Text = "Include Table of Contents"
        Me.chkIncludeTOC.UseVisualStyleBackColor = True
        '
        'chkIncludeIntro
        '
        Me.chkIncludeIntro.AutoSize = True
        Me.chkIncludeIntro.Location = New System.Drawing.Point(20, 83)
        Me.chkIncludeIntro.Name = "chkIncludeIntro"
        Me.chkIncludeIntro.Size = New System.Drawing.Size(120, 17)
        Me.chkIncludeIntro.TabIndex = 2
        Me.chkIncludeIntro.Text = "Include Introduction"
        Me.chkIncludeIntro.UseVisualStyleBackColor = True
        '
        'chkIncludeDef
        '
        Me.chkIncludeDef.AutoSize = True
        Me.chkIncludeDef.Location = New System.Drawing.Point(20, 109)
        Me.chkIncludeDef.Name = "chkIncludeDef"
        Me.chkIncludeDef.Size = New System.Drawing.Size(113, 17)
        Me.chkIncludeDef.TabIndex = 3
        Me.chkIncludeDef.Text = "Include Definitions"
        Me.chkIncludeDef.UseVisualStyleBackColor = True
        '
        'chkIncludeCover
        '
        Me.chkIncludeCover.AutoSize = True
        Me.chkIncludeCover.Location = New System.Drawing.Point(20, 31)
        Me.chkIncludeCover.Name = "chkIncludeCover"
        Me.chkIncludeCover.Size = New System.Drawing.Size(120, 17)
        Me.chkIncludeCover.TabIndex = 0
        Me.chkIncludeCover.Text = "Include Cover Page"
        Me.chkIncludeCover.UseVisualStyleBackColor = True
        '
        'gbxDefaults
        '
        Me.gbxDefaults.BackColor = System.Drawing.Color.Transparent
        Me.gbxDefaults.Controls.Add(Me.cboReportType)
        Me.gbxDefaults.Controls.Add(Me.cboReportOutput)
        Me.gbxDefaults.Controls.Add(Me.lblReportType)
        Me.gbxDefaults.Controls.Add(Me.lblReportOutput)
        Me.gbxDefaults.ForeColor = System.Drawing.Color.Black
        Me.gbxDefaults.Location = New System.Drawing.Point(18, 22)
        Me.gbxDefaults.Name = "gbxDefaults"
        Me.gbxDefaults.Size = New System.Drawing.Size(294, 90)
        Me.gbxDefaults.TabIndex = 0
        Me.gbxDefaults.TabStop = False
        Me.gbxDefaults.Text = "Default Options"
        '
        'cboReportType
        '
        Me.cboReportType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem1.FormatStyle.Alpha = 0
        UiComboBoxItem1.IsSeparator = False
        UiComboBoxItem1.Text = "Detail"
        UiComboBoxItem1.Value = "Detail"
        UiComboBoxItem2.FormatStyle.Alpha = 0
        UiComboBoxItem2.IsSeparator = False
        UiComboBoxItem2.Text = "Summary"
        UiComboBoxItem2.Value = "Sumary"
        Me.cboReportType.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem1, UiComboBoxItem2})
        Me.cboReportType.Location = New System.Drawing.Point(112, 23)
        Me.cboReportType.Name = "cboReportType"
        Me.cboReportType.Size = New System.Drawing.Size(146, 22)
        Me.cboReportType.TabIndex = 0
        Me.cboReportType.Text = "UiComboBox1"
        Me.cboReportType.VisualStyle = CType(5, Janus.Windows.UI.VisualStyle)
        '
        'cboReportOutput
        '
        Me.cboReportOutput.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem3.FormatStyle.Alpha = 0
        UiComboBoxItem3.IsSeparator = False
        UiComboBoxItem3.Text = "Adobe PDF"
        UiComboBoxItem3.Value = "Adobe PDF"
        UiComboBoxItem4.FormatStyle.Alpha = 0
        UiComboBoxItem4.IsSeparator = False
        UiComboBoxItem4.Text = "Microsoft Word"
        UiComboBoxItem4.Value = "Microsoft Word"
        Me.cboReportOutput.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem3, UiComboBoxItem4})
        Me.cboReportOutput.Location = New System.Drawing.Point(112, 51)
        Me.cboReportOutput.Name = "cboReportOutput"
        Me.cboReportOutput.Size = New System.Drawing.Size(146, 22)
        Me.cboReportOutput.TabIndex = 1
        Me.cboReportOutput.Text = "UiComboBox2"
        Me.cboReportOutput.VisualStyle = CType(5, Janus.Windows.UI.VisualStyle)
        '
        'lblReportType
        '
        Me.lblReportType.AutoSize = True
        Me.lblReportType.BackColor = System.Drawing.Color.Transparent
        Me.lblReportType.ForeColor = System.Drawing.Color.Black
        Me.lblReportType.Location = New System.Drawing.Point(29, 25)
        Me.lblReportType.Name = "lblReportType"
        Me.lblReportType.Size = New System.Drawing.Size(77, 16)
        Me.lblReportType.TabIndex = 0
        Me.lblReportType.Text = "Report Type"
        '
        'lblReportOutput
        '
        Me.lblReportOutput.AutoSize = True
        Me.lblReportOutput.BackColor = System.Drawing.Color.Transparent
        Me.lblReportOutput.ForeColor = System.Drawing.Color.Black
        Me.lblReportOutput.Location = New System.Drawing.Point(17, 54)
        Me.lblReportOutput.Name = "lblReportOutput"
        Me.lblReportOutput.Size = New System.Drawing.Size(89, 16)
        Me.lblReportOutput.TabIndex = 50
        Me.lblReportOutput.Text = "Report Output"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmCompanyInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 417)
        Me.Controls.Add(Me.UiTab1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompanyInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Company Information"
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab1.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        Me.UiTabPage3.ResumeLayout(False)
        Me.UiTabPage3.PerformLayout()
        CType(Me.picCompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage4.ResumeLayout(False)
        Me.UiTabPage4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbxDefaults.ResumeLayout(False)
        Me.gbxDefaults.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents UiTab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents CoNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoAddr1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoWebSiteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoAddr2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoAddr3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoEmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoPhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CoFaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtDefaultMsg As System.Windows.Forms.TextBox
    Friend WithEvents txtReplyToAddr As System.Windows.Forms.TextBox
    Friend WithEvents txtOutgoingServer As System.Windows.Forms.TextBox
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtLogoPath As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowsePic1 As System.Windows.Forms.Button
    Friend WithEvents CoLicenses As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents picCompanyLogo As System.Windows.Forms.PictureBox
    Friend WithEvents txtContactName As System.Windows.Forms.TextBox
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents lblReportType As System.Windows.Forms.Label
    Friend WithEvents cboReportType As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents cboReportOutput As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents lblReportOutput As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkIncludeTOC As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeIntro As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeDef As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeCover As System.Windows.Forms.CheckBox
    Friend WithEvents gbxDefaults As System.Windows.Forms.GroupBox
    Friend WithEvents chkIncludeSummary As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeDisclaimer As System.Windows.Forms.CheckBox
    Friend WithEvents txtSaveToFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
