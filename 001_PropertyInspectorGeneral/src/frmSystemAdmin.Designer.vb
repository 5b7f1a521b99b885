<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSystemAdmin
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
        Me.lblDataFolder = New System.Windows.Forms.Label()
        Me.txtDataFolder = New System.Windows.Forms.TextBox()
        Me.lblDatabaseFile = New System.Windows.Forms.Label()
        Me.txtDatabaseFile = New System.Windows.Forms.TextBox()
        Me.lblCompany = New System.Windows.Forms.Label()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.lblWorkstations = New System.Windows.Forms.Label()
        Me.txtWorkstations = New System.Windows.Forms.TextBox()
        Me.lblRunsLeft = New System.Windows.Forms.Label()
        Me.txtRunsLeft = New System.Windows.Forms.TextBox()
        Me.lblExpirationDate = New System.Windows.Forms.Label()
        Me.txtExpirationDate = New System.Windows.Forms.TextBox()
        Me.lblWorkstationID = New System.Windows.Forms.Label()
        Me.txtWorkstationID = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblDataFolder
        '
        Me.lblDataFolder.AutoSize = True
        Me.lblDataFolder.Location = New System.Drawing.Point(12, 18)
        Me.lblDataFolder.Name = "lblDataFolder"
        Me.lblDataFolder.TabIndex = 0
        Me.lblDataFolder.Text = "Data Folder"
        '
        'txtDataFolder
        '
        Me.txtDataFolder.Location = New System.Drawing.Point(150, 15)
        Me.txtDataFolder.Name = "txtDataFolder"
        Me.txtDataFolder.ReadOnly = True
        Me.txtDataFolder.Size = New System.Drawing.Size(360, 21)
        Me.txtDataFolder.TabIndex = 1
        '
        'lblDatabaseFile
        '
        Me.lblDatabaseFile.AutoSize = True
        Me.lblDatabaseFile.Location = New System.Drawing.Point(12, 48)
        Me.lblDatabaseFile.Name = "lblDatabaseFile"
        Me.lblDatabaseFile.TabIndex = 2
        Me.lblDatabaseFile.Text = "Database File"
        '
        'txtDatabaseFile
        '
        Me.txtDatabaseFile.Location = New System.Drawing.Point(150, 45)
        Me.txtDatabaseFile.Name = "txtDatabaseFile"
        Me.txtDatabaseFile.ReadOnly = True
        Me.txtDatabaseFile.Size = New System.Drawing.Size(360, 21)
        Me.txtDatabaseFile.TabIndex = 3
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Location = New System.Drawing.Point(12, 78)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.TabIndex = 4
        Me.lblCompany.Text = "License Company"
        '
        'txtCompany
        '
        Me.txtCompany.Location = New System.Drawing.Point(150, 75)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.ReadOnly = True
        Me.txtCompany.Size = New System.Drawing.Size(360, 21)
        Me.txtCompany.TabIndex = 5
        '
        'lblWorkstations
        '
        Me.lblWorkstations.AutoSize = True
        Me.lblWorkstations.Location = New System.Drawing.Point(12, 108)
        Me.lblWorkstations.Name = "lblWorkstations"
        Me.lblWorkstations.TabIndex = 6
        Me.lblWorkstations.Text = "Licensed Workstations"
        '
        'txtWorkstations
        '
        Me.txtWorkstations.Location = New System.Drawing.Point(150, 105)
        Me.txtWorkstations.Name = "txtWorkstations"
        Me.txtWorkstations.ReadOnly = True
        Me.txtWorkstations.Size = New System.Drawing.Size(60, 21)
        Me.txtWorkstations.TabIndex = 7
        '
        'lblRunsLeft
        '
        Me.lblRunsLeft.AutoSize = True
        Me.lblRunsLeft.Location = New System.Drawing.Point(12, 138)
        Me.lblRunsLeft.Name = "lblRunsLeft"
        Me.lblRunsLeft.TabIndex = 8
        Me.lblRunsLeft.Text = "Runs Left"
        '
        'txtRunsLeft
        '
        Me.txtRunsLeft.Location = New System.Drawing.Point(150, 135)
        Me.txtRunsLeft.Name = "txtRunsLeft"
        Me.txtRunsLeft.ReadOnly = True
        Me.txtRunsLeft.Size = New System.Drawing.Size(60, 21)
        Me.txtRunsLeft.TabIndex = 9
        '
        'lblExpirationDate
        '
        Me.lblExpirationDate.AutoSize = True
        Me.lblExpirationDate.Location = New System.Drawing.Point(12, 168)
        Me.lblExpirationDate.Name = "lblExpirationDate"
        Me.lblExpirationDate.TabIndex = 10
        Me.lblExpirationDate.Text = "Expiration Date"
        '
        'txtExpirationDate
        '
        Me.txtExpirationDate.Location = New System.Drawing.Point(150, 165)
        Me.txtExpirationDate.Name = "txtExpirationDate"
        Me.txtExpirationDate.ReadOnly = True
        Me.txtExpirationDate.Size = New System.Drawing.Size(100, 21)
        Me.txtExpirationDate.TabIndex = 11
        '
        'lblWorkstationID
        '
        Me.lblWorkstationID.AutoSize = True
        Me.lblWorkstationID.Location = New System.Drawing.Point(12, 198)
        Me.lblWorkstationID.Name = "lblWorkstationID"
        Me.lblWorkstationID.TabIndex = 12
        Me.lblWorkstationID.Text = "Workstation ID"
        '
        'txtWorkstationID
        '
        Me.txtWorkstationID.Location = New System.Drawing.Point(150, 195)
        Me.txtWorkstationID.Name = "txtWorkstationID"
        Me.txtWorkstationID.ReadOnly = True
        Me.txtWorkstationID.Size = New System.Drawing.Size(360, 21)
        Me.txtWorkstationID.TabIndex = 13
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(430, 225)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 27)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmSystemAdmin
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(522, 264)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtWorkstationID)
        Me.Controls.Add(Me.lblWorkstationID)
        Me.Controls.Add(Me.txtExpirationDate)
        Me.Controls.Add(Me.lblExpirationDate)
        Me.Controls.Add(Me.txtRunsLeft)
        Me.Controls.Add(Me.lblRunsLeft)
        Me.Controls.Add(Me.txtWorkstations)
        Me.Controls.Add(Me.lblWorkstations)
        Me.Controls.Add(Me.txtCompany)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.txtDatabaseFile)
        Me.Controls.Add(Me.lblDatabaseFile)
        Me.Controls.Add(Me.txtDataFolder)
        Me.Controls.Add(Me.lblDataFolder)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSystemAdmin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Administration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDataFolder As System.Windows.Forms.Label
    Friend WithEvents txtDataFolder As System.Windows.Forms.TextBox
    Friend WithEvents lblDatabaseFile As System.Windows.Forms.Label
    Friend WithEvents txtDatabaseFile As System.Windows.Forms.TextBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents lblWorkstations As System.Windows.Forms.Label
    Friend WithEvents txtWorkstations As System.Windows.Forms.TextBox
    Friend WithEvents lblRunsLeft As System.Windows.Forms.Label
    Friend WithEvents txtRunsLeft As System.Windows.Forms.TextBox
    Friend WithEvents lblExpirationDate As System.Windows.Forms.Label
    Friend WithEvents txtExpirationDate As System.Windows.Forms.TextBox
    Friend WithEvents lblWorkstationID As System.Windows.Forms.Label
    Friend WithEvents txtWorkstationID As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
