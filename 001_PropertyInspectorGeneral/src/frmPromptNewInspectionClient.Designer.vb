<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPromptNewInspectionClient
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPromptNewInspectionClient))
        Dim cboClients_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblClient = New System.Windows.Forms.Label()
        Me.cboClients = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.btnCreate = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtPhone1 = New Janus.Windows.GridEX.EditControls.MaskedEditBox()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.txtClientID = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.lblClientID = New System.Windows.Forms.Label()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.txtAddr1 = New System.Windows.Forms.TextBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        CType(Me.cboClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.Location = New System.Drawing.Point(423, 103)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 27)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = " &Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblClient
        '
        Me.lblClient.AutoSize = True
        Me.lblClient.BackColor = System.Drawing.Color.Transparent
        Me.lblClient.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClient.Location = New System.Drawing.Point(38, 15)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(41, 16)
        Me.lblClient.TabIndex = 153
        Me.lblClient.Text = "Client"
        '
        'cboClients
        '
        cboClients_DesignTimeLayout.LayoutString = resources.GetString("cboClients_DesignTimeLayout.LayoutString")
        Me.cboClients.DesignTimeLayout = cboClients_DesignTimeLayout
        Me.cboClients.DisplayMember = "LastName1"
        Me.cboClients.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClients.Location = New System.Drawing.Point(86, 12)
        Me.cboClients.Name = "cboClients"
        Me.cboClients.SelectedIndex = -1
        Me.cboClients.SelectedItem = Nothing
        Me.cboClients.Size = New System.Drawing.Size(191, 22)
        Me.cboClients.TabIndex = 0
        Me.cboClients.Text = "Multi-Col Combo"
        Me.cboClients.ValueMember = "ID"
        Me.cboClients.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'btnCreate
        '
        Me.btnCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCreate.Image = CType(resources.GetObject("btnCreate.Image"), System.Drawing.Image)
        Me.btnCreate.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCreate.Location = New System.Drawing.Point(333, 103)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(84, 27)
        Me.btnCreate.TabIndex = 2
        Me.btnCreate.Text = " &Create"
        Me.btnCreate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCreate.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'txtPhone1
        '
        Me.txtPhone1.BackColor = System.Drawing.Color.LightGray
        Me.txtPhone1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone1.Location = New System.Drawing.Point(303, 40)
        Me.txtPhone1.Mask = "!(###) 000-0000"
        Me.txtPhone1.MaxLength = 10
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.ReadOnly = True
        Me.txtPhone1.Size = New System.Drawing.Size(182, 22)
        Me.txtPhone1.TabIndex = 157
        '
        'txtFirstName
        '
        Me.txtFirstName.BackColor = System.Drawing.Color.LightGray
        Me.txtFirstName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.Location = New System.Drawing.Point(303, 12)
        Me.txtFirstName.MaxLength = 30
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.ReadOnly = True
        Me.txtFirstName.Size = New System.Drawing.Size(182, 22)
        Me.txtFirstName.TabIndex = 156
        '
        'txtClientID
        '
        Me.txtClientID.BackColor = System.Drawing.Color.LightGray
        Me.txtClientID.DecimalDigits = 0
        Me.txtClientID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientID.Location = New System.Drawing.Point(86, 40)
        Me.txtClientID.MaxLength = 10
        Me.txtClientID.Name = "txtClientID"
        Me.txtClientID.ReadOnly = True
        Me.txtClientID.Size = New System.Drawing.Size(100, 22)
        Me.txtClientID.TabIndex = 155
        Me.txtClientID.Text = "0"
        Me.txtClientID.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtClientID.Value = CType(0D, Decimal)
        '
        'lblClientID
        '
        Me.lblClientID.AutoSize = True
        Me.lblClientID.BackColor = System.Drawing.Color.Transparent
        Me.lblClientID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientID.Location = New System.Drawing.Point(23, 43)
        Me.lblClientID.Name = "lblClientID"
        Me.lblClientID.Size = New System.Drawing.Size(57, 16)
        Me.lblClientID.TabIndex = 154
        Me.lblClientID.Text = "Client ID"
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.BackColor = System.Drawing.Color.Transparent
        Me.lblPhone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.Location = New System.Drawing.Point(203, 44)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(94, 16)
        Me.lblPhone.TabIndex = 158
        Me.lblPhone.Text = "Primary Phone"
        '
        'txtAddr1
        '
        Me.txtAddr1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr1.Location = New System.Drawing.Point(86, 68)
        Me.txtAddr1.MaxLength = 100
        Me.txtAddr1.Name = "txtAddr1"
        Me.txtAddr1.Size = New System.Drawing.Size(399, 22)
        Me.txtAddr1.TabIndex = 1
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(24, 71)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(56, 16)
        Me.lblAddress.TabIndex = 160
        Me.lblAddress.Text = "Address"
        '
        'frmPromptNewInspectionClient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 142)
        Me.Controls.Add(Me.txtAddr1)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.txtPhone1)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.txtClientID)
        Me.Controls.Add(Me.lblClientID)
        Me.Controls.Add(Me.btnCreate)
        Me.Controls.Add(Me.lblClient)
        Me.Controls.Add(Me.cboClients)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewInspectionClientPrompt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Client / Address"
        CType(Me.cboClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblClient As System.Windows.Forms.Label
    Friend WithEvents cboClients As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents btnCreate As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtPhone1 As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtClientID As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents lblClientID As System.Windows.Forms.Label
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents txtAddr1 As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
End Class
