<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientsDetail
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
        Me.txtFirstName1 = New System.Windows.Forms.TextBox()
        Me.txtLastName1 = New System.Windows.Forms.TextBox()
        Me.txtFirstName2 = New System.Windows.Forms.TextBox()
        Me.txtLastName2 = New System.Windows.Forms.TextBox()
        Me.txtPhone = New System.Windows.Forms.MaskedTextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtBillingAddr1 = New System.Windows.Forms.TextBox()
        Me.txtBillingAddr2 = New System.Windows.Forms.TextBox()
        Me.txtBillingCity = New System.Windows.Forms.TextBox()
        Me.txtBillingState = New System.Windows.Forms.TextBox()
        Me.txtBillingZip = New System.Windows.Forms.TextBox()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.lblClient1 = New System.Windows.Forms.Label()
        Me.lblClient2 = New System.Windows.Forms.Label()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblBillingAddr = New System.Windows.Forms.Label()
        Me.lblCityStateZip = New System.Windows.Forms.Label()
        Me.lblComments = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtFirstName1
        '
        Me.txtFirstName1.Location = New System.Drawing.Point(120, 28)
        Me.txtFirstName1.MaxLength = 30
        Me.txtFirstName1.Name = "txtFirstName1"
        Me.txtFirstName1.Size = New System.Drawing.Size(200, 22)
        Me.txtFirstName1.TabIndex = 0
        '
        'txtLastName1
        '
        Me.txtLastName1.Location = New System.Drawing.Point(330, 28)
        Me.txtLastName1.MaxLength = 30
        Me.txtLastName1.Name = "txtLastName1"
        Me.txtLastName1.Size = New System.Drawing.Size(200, 22)
        Me.txtLastName1.TabIndex = 1
        '
        'txtFirstName2
        '
        Me.txtFirstName2.Location = New System.Drawing.Point(120, 56)
        Me.txtFirstName2.MaxLength = 30
        Me.txtFirstName2.Name = "txtFirstName2"
        Me.txtFirstName2.Size = New System.Drawing.Size(200, 22)
        Me.txtFirstName2.TabIndex = 2
        '
        'txtLastName2
        '
        Me.txtLastName2.Location = New System.Drawing.Point(330, 56)
        Me.txtLastName2.MaxLength = 30
        Me.txtLastName2.Name = "txtLastName2"
        Me.txtLastName2.Size = New System.Drawing.Size(200, 22)
        Me.txtLastName2.TabIndex = 3
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(120, 84)
        Me.txtPhone.Mask = "(999) 000-0000"
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(130, 22)
        Me.txtPhone.TabIndex = 4
        Me.txtPhone.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(120, 112)
        Me.txtFax.MaxLength = 20
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(130, 22)
        Me.txtFax.TabIndex = 5
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(120, 140)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(410, 22)
        Me.txtEmail.TabIndex = 6
        '
        'txtBillingAddr1
        '
        Me.txtBillingAddr1.Location = New System.Drawing.Point(120, 168)
        Me.txtBillingAddr1.MaxLength = 50
        Me.txtBillingAddr1.Name = "txtBillingAddr1"
        Me.txtBillingAddr1.Size = New System.Drawing.Size(410, 22)
        Me.txtBillingAddr1.TabIndex = 7
        '
        'txtBillingAddr2
        '
        Me.txtBillingAddr2.Location = New System.Drawing.Point(120, 196)
        Me.txtBillingAddr2.MaxLength = 50
        Me.txtBillingAddr2.Name = "txtBillingAddr2"
        Me.txtBillingAddr2.Size = New System.Drawing.Size(410, 22)
        Me.txtBillingAddr2.TabIndex = 8
        '
        'txtBillingCity
        '
        Me.txtBillingCity.Location = New System.Drawing.Point(120, 224)
        Me.txtBillingCity.MaxLength = 25
        Me.txtBillingCity.Name = "txtBillingCity"
        Me.txtBillingCity.Size = New System.Drawing.Size(200, 22)
        Me.txtBillingCity.TabIndex = 9
        '
        'txtBillingState
        '
        Me.txtBillingState.Location = New System.Drawing.Point(330, 224)
        Me.txtBillingState.MaxLength = 2
        Me.txtBillingState.Name = "txtBillingState"
        Me.txtBillingState.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBillingState.Size = New System.Drawing.Size(40, 22)
        Me.txtBillingState.TabIndex = 10
        '
        'txtBillingZip
        '
        Me.txtBillingZip.Location = New System.Drawing.Point(380, 224)
        Me.txtBillingZip.MaxLength = 10
        Me.txtBillingZip.Name = "txtBillingZip"
        Me.txtBillingZip.Size = New System.Drawing.Size(100, 22)
        Me.txtBillingZip.TabIndex = 11
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(120, 252)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComments.Size = New System.Drawing.Size(410, 100)
        Me.txtComments.TabIndex = 12
        '
        'lblFirstName
        '
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.Location = New System.Drawing.Point(120, 9)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.TabIndex = 20
        Me.lblFirstName.Text = "First Name"
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(330, 9)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.TabIndex = 21
        Me.lblLastName.Text = "Last Name"
        '
        'lblClient1
        '
        Me.lblClient1.AutoSize = True
        Me.lblClient1.Location = New System.Drawing.Point(12, 31)
        Me.lblClient1.Name = "lblClient1"
        Me.lblClient1.TabIndex = 22
        Me.lblClient1.Text = "Client 1"
        '
        'lblClient2
        '
        Me.lblClient2.AutoSize = True
        Me.lblClient2.Location = New System.Drawing.Point(12, 59)
        Me.lblClient2.Name = "lblClient2"
        Me.lblClient2.TabIndex = 23
        Me.lblClient2.Text = "Client 2"
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Location = New System.Drawing.Point(12, 87)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.TabIndex = 24
        Me.lblPhone.Text = "Phone"
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(12, 115)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.TabIndex = 25
        Me.lblFax.Text = "Fax"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(12, 143)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.TabIndex = 26
        Me.lblEmail.Text = "E-mail"
        '
        'lblBillingAddr
        '
        Me.lblBillingAddr.AutoSize = True
        Me.lblBillingAddr.Location = New System.Drawing.Point(12, 171)
        Me.lblBillingAddr.Name = "lblBillingAddr"
        Me.lblBillingAddr.TabIndex = 27
        Me.lblBillingAddr.Text = "Billing Address"
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.AutoSize = True
        Me.lblCityStateZip.Location = New System.Drawing.Point(12, 227)
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.TabIndex = 28
        Me.lblCityStateZip.Text = "City, State, Zip"
        '
        'lblComments
        '
        Me.lblComments.AutoSize = True
        Me.lblComments.Location = New System.Drawing.Point(12, 255)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.TabIndex = 29
        Me.lblComments.Text = "Comments"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(450, 362)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 27)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = " &Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(364, 362)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 27)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = " &Save"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmClientsDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(545, 401)
        Me.Controls.Add(Me.lblComments)
        Me.Controls.Add(Me.lblCityStateZip)
        Me.Controls.Add(Me.lblBillingAddr)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.lblClient2)
        Me.Controls.Add(Me.lblClient1)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.txtComments)
        Me.Controls.Add(Me.txtBillingZip)
        Me.Controls.Add(Me.txtBillingState)
        Me.Controls.Add(Me.txtBillingCity)
        Me.Controls.Add(Me.txtBillingAddr2)
        Me.Controls.Add(Me.txtBillingAddr1)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.txtLastName2)
        Me.Controls.Add(Me.txtFirstName2)
        Me.Controls.Add(Me.txtLastName1)
        Me.Controls.Add(Me.txtFirstName1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClientsDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Client Detail"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFirstName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName1 As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtBillingAddr1 As System.Windows.Forms.TextBox
    Friend WithEvents txtBillingAddr2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBillingCity As System.Windows.Forms.TextBox
    Friend WithEvents txtBillingState As System.Windows.Forms.TextBox
    Friend WithEvents txtBillingZip As System.Windows.Forms.TextBox
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents lblClient1 As System.Windows.Forms.Label
    Friend WithEvents lblClient2 As System.Windows.Forms.Label
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblBillingAddr As System.Windows.Forms.Label
    Friend WithEvents lblCityStateZip As System.Windows.Forms.Label
    Friend WithEvents lblComments As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
