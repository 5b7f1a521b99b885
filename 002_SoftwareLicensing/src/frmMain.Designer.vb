<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtWorkstationCount = New System.Windows.Forms.TextBox
        Me.btnGenerate = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.btnDecrypt = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnCopy = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtExecutions = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.datpkrExpDate = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.btnContactUs = New System.Windows.Forms.Button
        Me.Xlic10DataSet = New Software_Licensing.xlic10DataSet
        Me.TblCountBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblCountTableAdapter = New Software_Licensing.xlic10DataSetTableAdapters.tblCountTableAdapter
        Me.txtWorkstation = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        CType(Me.Xlic10DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblCountBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCompany
        '
        Me.txtCompany.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompany.Location = New System.Drawing.Point(121, 83)
        Me.txtCompany.MaxLength = 30
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(383, 21)
        Me.txtCompany.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(631, 60)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(35, 202)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Workstations:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Visible = False
        '
        'txtWorkstationCount
        '
        Me.txtWorkstationCount.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkstationCount.Location = New System.Drawing.Point(123, 199)
        Me.txtWorkstationCount.MaxLength = 2
        Me.txtWorkstationCount.Name = "txtWorkstationCount"
        Me.txtWorkstationCount.Size = New System.Drawing.Size(109, 21)
        Me.txtWorkstationCount.TabIndex = 1
        Me.txtWorkstationCount.Visible = False
        '
        'btnGenerate
        '
        Me.btnGenerate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenerate.Location = New System.Drawing.Point(121, 137)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(109, 23)
        Me.btnGenerate.TabIndex = 4
        Me.btnGenerate.Text = "Generate Key"
        Me.btnGenerate.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 169)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Trial License Key:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKey
        '
        Me.txtKey.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey.Location = New System.Drawing.Point(121, 166)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(522, 20)
        Me.txtKey.TabIndex = 5
        '
        'btnDecrypt
        '
        Me.btnDecrypt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDecrypt.Location = New System.Drawing.Point(38, 196)
        Me.btnDecrypt.Name = "btnDecrypt"
        Me.btnDecrypt.Size = New System.Drawing.Size(109, 23)
        Me.btnDecrypt.TabIndex = 6
        Me.btnDecrypt.Text = "Decrypt"
        Me.btnDecrypt.UseVisualStyleBackColor = True
        Me.btnDecrypt.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(163, 205)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Exp. Date:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(82, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "No. of Executions:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(580, 197)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(74, 27)
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = " &Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCopy.Location = New System.Drawing.Point(500, 198)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(74, 27)
        Me.btnCopy.TabIndex = 15
        Me.btnCopy.Text = " C&opy"
        Me.btnCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 15)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Company Name:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtExecutions
        '
        Me.txtExecutions.DecimalDigits = 0
        Me.txtExecutions.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExecutions.Location = New System.Drawing.Point(193, 196)
        Me.txtExecutions.MaxLength = 3
        Me.txtExecutions.Name = "txtExecutions"
        Me.txtExecutions.Size = New System.Drawing.Size(109, 21)
        Me.txtExecutions.TabIndex = 2
        Me.txtExecutions.Text = "0"
        Me.txtExecutions.TextAlignment = CType(1, Janus.Windows.GridEX.TextAlignment)
        Me.txtExecutions.Value = CType(0, Decimal)
        Me.txtExecutions.Visible = False
        '
        'datpkrExpDate
        '
        Me.datpkrExpDate.DropDownCalendar.VisualStyle = CType(4, Janus.Windows.CalendarCombo.VisualStyle)
        Me.datpkrExpDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datpkrExpDate.Location = New System.Drawing.Point(231, 200)
        Me.datpkrExpDate.Name = "datpkrExpDate"
        Me.datpkrExpDate.Size = New System.Drawing.Size(109, 21)
        Me.datpkrExpDate.TabIndex = 3
        Me.datpkrExpDate.Visible = False
        Me.datpkrExpDate.VisualStyle = CType(4, Janus.Windows.CalendarCombo.VisualStyle)
        '
        'btnContactUs
        '
        Me.btnContactUs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnContactUs.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactUs.Image = CType(resources.GetObject("btnContactUs.Image"), System.Drawing.Image)
        Me.btnContactUs.Location = New System.Drawing.Point(12, 198)
        Me.btnContactUs.Name = "btnContactUs"
        Me.btnContactUs.Size = New System.Drawing.Size(100, 27)
        Me.btnContactUs.TabIndex = 55
        Me.btnContactUs.Text = "&Contact Us"
        Me.btnContactUs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnContactUs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnContactUs.UseVisualStyleBackColor = True
        '
        'Xlic10DataSet
        '
        Me.Xlic10DataSet.DataSetName = "xlic10DataSet"
        Me.Xlic10DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblCountBindingSource
        '
        Me.TblCountBindingSource.DataMember = "tblCount"
        Me.TblCountBindingSource.DataSource = Me.Xlic10DataSet
        '
        'TblCountTableAdapter
        '
        Me.TblCountTableAdapter.ClearBeforeFill = True
        '
        'txtWorkstation
        '
        Me.txtWorkstation.Enabled = False
        Me.txtWorkstation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkstation.Location = New System.Drawing.Point(121, 110)
        Me.txtWorkstation.MaxLength = 30
        Me.txtWorkstation.Name = "txtWorkstation"
        Me.txtWorkstation.Size = New System.Drawing.Size(232, 21)
        Me.txtWorkstation.TabIndex = 56
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(40, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 15)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Workstation:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(666, 236)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtWorkstation)
        Me.Controls.Add(Me.btnContactUs)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtExecutions)
        Me.Controls.Add(Me.datpkrExpDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnDecrypt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.btnGenerate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtWorkstationCount)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCompany)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(25, 25)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Software Trial Licensing"
        CType(Me.Xlic10DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblCountBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtWorkstationCount As System.Windows.Forms.TextBox
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents btnDecrypt As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents datpkrExpDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents txtExecutions As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnContactUs As System.Windows.Forms.Button
    Friend WithEvents Xlic10DataSet As Software_Licensing.xlic10DataSet
    Friend WithEvents TblCountBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblCountTableAdapter As Software_Licensing.xlic10DataSetTableAdapters.tblCountTableAdapter
    Friend WithEvents txtWorkstation As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
