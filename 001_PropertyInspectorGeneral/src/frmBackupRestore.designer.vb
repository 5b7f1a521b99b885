<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupRestore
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackupRestore))
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.lblBackupFile = New System.Windows.Forms.Label()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.gbxOption = New System.Windows.Forms.GroupBox()
        Me.rdoRestore = New System.Windows.Forms.RadioButton()
        Me.rdoBackup = New System.Windows.Forms.RadioButton()
        Me.btnBrowseFolder = New System.Windows.Forms.Button()
        Me.lblSaveLocation = New System.Windows.Forms.Label()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnBrowseFile = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbxOption.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.Location = New System.Drawing.Point(650, 175)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 27)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = " &Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.Location = New System.Drawing.Point(564, 175)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 27)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "  &OK"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblZip
        '
        Me.lblZip.AutoSize = True
        Me.lblZip.BackColor = System.Drawing.Color.Transparent
        Me.lblZip.Location = New System.Drawing.Point(678, 94)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(29, 16)
        Me.lblZip.TabIndex = 15
        Me.lblZip.Text = ".zip"
        '
        'lblBackupFile
        '
        Me.lblBackupFile.AutoSize = True
        Me.lblBackupFile.BackColor = System.Drawing.Color.Transparent
        Me.lblBackupFile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackupFile.Location = New System.Drawing.Point(12, 73)
        Me.lblBackupFile.Name = "lblBackupFile"
        Me.lblBackupFile.Size = New System.Drawing.Size(108, 15)
        Me.lblBackupFile.TabIndex = 14
        Me.lblBackupFile.Text = "Backup File Name"
        '
        'txtFileName
        '
        Me.txtFileName.BackColor = System.Drawing.Color.White
        Me.txtFileName.Location = New System.Drawing.Point(101, 91)
        Me.txtFileName.MaxLength = 255
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(571, 22)
        Me.txtFileName.TabIndex = 13
        '
        'gbxOption
        '
        Me.gbxOption.Controls.Add(Me.rdoRestore)
        Me.gbxOption.Controls.Add(Me.rdoBackup)
        Me.gbxOption.Location = New System.Drawing.Point(12, 12)
        Me.gbxOption.Name = "gbxOption"
        Me.gbxOption.Size = New System.Drawing.Size(205, 53)
        Me.gbxOption.TabIndex = 16
        Me.gbxOption.TabStop = False
        Me.gbxOption.Text = "Select Option"
        '
        'rdoRestore
        '
        Me.rdoRestore.AutoSize = True
        Me.rdoRestore.Location = New System.Drawing.Point(113, 21)
        Me.rdoRestore.Name = "rdoRestore"
        Me.rdoRestore.Size = New System.Drawing.Size(71, 20)
        Me.rdoRestore.TabIndex = 18
        Me.rdoRestore.TabStop = True
        Me.rdoRestore.Text = "Restore"
        Me.rdoRestore.UseVisualStyleBackColor = True
        '
        'rdoBackup
        '
        Me.rdoBackup.AutoSize = True
        Me.rdoBackup.Location = New System.Drawing.Point(24, 21)
        Me.rdoBackup.Name = "rdoBackup"
        Me.rdoBackup.Size = New System.Drawing.Size(70, 20)
        Me.rdoBackup.TabIndex = 17
        Me.rdoBackup.TabStop = True
        Me.rdoBackup.Text = "Backup"
        Me.rdoBackup.UseVisualStyleBackColor = True
        '
        'btnBrowseFolder
        '
        Me.btnBrowseFolder.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowseFolder.Image = CType(resources.GetObject("btnBrowseFolder.Image"), System.Drawing.Image)
        Me.btnBrowseFolder.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowseFolder.Location = New System.Drawing.Point(15, 139)
        Me.btnBrowseFolder.Name = "btnBrowseFolder"
        Me.btnBrowseFolder.Size = New System.Drawing.Size(80, 27)
        Me.btnBrowseFolder.TabIndex = 59
        Me.btnBrowseFolder.Text = " &Browse"
        Me.btnBrowseFolder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowseFolder.UseVisualStyleBackColor = True
        '
        'lblSaveLocation
        '
        Me.lblSaveLocation.AutoSize = True
        Me.lblSaveLocation.BackColor = System.Drawing.Color.Transparent
        Me.lblSaveLocation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaveLocation.Location = New System.Drawing.Point(12, 121)
        Me.lblSaveLocation.Name = "lblSaveLocation"
        Me.lblSaveLocation.Size = New System.Drawing.Size(84, 15)
        Me.lblSaveLocation.TabIndex = 60
        Me.lblSaveLocation.Text = "Save Location"
        '
        'txtFolder
        '
        Me.txtFolder.BackColor = System.Drawing.Color.White
        Me.txtFolder.Location = New System.Drawing.Point(101, 141)
        Me.txtFolder.MaxLength = 1024
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(606, 22)
        Me.txtFolder.TabIndex = 61
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'btnBrowseFile
        '
        Me.btnBrowseFile.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowseFile.Image = CType(resources.GetObject("btnBrowseFile.Image"), System.Drawing.Image)
        Me.btnBrowseFile.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowseFile.Location = New System.Drawing.Point(15, 89)
        Me.btnBrowseFile.Name = "btnBrowseFile"
        Me.btnBrowseFile.Size = New System.Drawing.Size(80, 27)
        Me.btnBrowseFile.TabIndex = 62
        Me.btnBrowseFile.Text = " &Browse"
        Me.btnBrowseFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowseFile.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(227, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(485, 30)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "This option backs up or restores the entire Property Inspector General database. " & _
            " Select" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "which option you want to ru" & _
            "n, and then enter the appropriate File/Folder names."
        '
        'frmBackupRestore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 214)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBrowseFile)
        Me.Controls.Add(Me.txtFolder)
        Me.Controls.Add(Me.lblSaveLocation)
        Me.Controls.Add(Me.btnBrowseFolder)
        Me.Controls.Add(Me.gbxOption)
        Me.Controls.Add(Me.lblZip)
        Me.Controls.Add(Me.lblBackupFile)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackupRestore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Backup/Restore"
        Me.gbxOption.ResumeLayout(False)
        Me.gbxOption.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents lblBackupFile As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents gbxOption As System.Windows.Forms.GroupBox
    Friend WithEvents rdoRestore As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBackup As System.Windows.Forms.RadioButton
    Friend WithEvents btnBrowseFolder As System.Windows.Forms.Button
    Friend WithEvents lblSaveLocation As System.Windows.Forms.Label
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnBrowseFile As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
