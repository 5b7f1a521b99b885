<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrialInfo
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents txtRunsLeft As System.Windows.Forms.TextBox
	Friend WithEvents btnOk As Janus.Windows.EditControls.UIButton
	Public WithEvents txtDaysLeft As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTrialInfo))
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtRunsLeft = New System.Windows.Forms.TextBox
		Me.btnOk = New Janus.Windows.EditControls.UIButton
		Me.txtDaysLeft = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(12, 9)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(337, 45)
		Me.Label1.TabIndex = 8
		Me.Label1.Text = "Thank you for trying the Property Inspector General software. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The following show" & _
			"s how much time is remaining on your " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Trial Version."
		'
		'txtRunsLeft
		'
		Me.txtRunsLeft.AcceptsReturn = True
		Me.txtRunsLeft.BackColor = System.Drawing.SystemColors.Window
		Me.txtRunsLeft.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRunsLeft.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRunsLeft.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRunsLeft.Location = New System.Drawing.Point(117, 51)
		Me.txtRunsLeft.MaxLength = 0
		Me.txtRunsLeft.Name = "txtRunsLeft"
		Me.txtRunsLeft.ReadOnly = True
		Me.txtRunsLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRunsLeft.Size = New System.Drawing.Size(25, 21)
		Me.txtRunsLeft.TabIndex = 10
		Me.txtRunsLeft.TabStop = False
		Me.txtRunsLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'btnOk
		'
		Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnOk.Location = New System.Drawing.Point(279, 88)
		Me.btnOk.Name = "btnOk"
		Me.btnOk.Size = New System.Drawing.Size(75, 23)
		Me.btnOk.TabIndex = 14
		Me.btnOk.Text = "&OK"
		'
		'txtDaysLeft
		'
		Me.txtDaysLeft.AcceptsReturn = True
		Me.txtDaysLeft.BackColor = System.Drawing.SystemColors.Window
		Me.txtDaysLeft.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDaysLeft.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDaysLeft.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDaysLeft.Location = New System.Drawing.Point(117, 77)
		Me.txtDaysLeft.MaxLength = 0
		Me.txtDaysLeft.Name = "txtDaysLeft"
		Me.txtDaysLeft.ReadOnly = True
		Me.txtDaysLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDaysLeft.Size = New System.Drawing.Size(25, 21)
		Me.txtDaysLeft.TabIndex = 12
		Me.txtDaysLeft.TabStop = False
		Me.txtDaysLeft.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(148, 80)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(89, 17)
		Me.Label3.TabIndex = 13
		Me.Label3.Text = "Days Left"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(148, 54)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(89, 17)
		Me.Label2.TabIndex = 11
		Me.Label2.Text = "Runs Left"
		'
		'frmTrialInfo
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.btnOk
		Me.ClientSize = New System.Drawing.Size(366, 123)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.txtRunsLeft)
		Me.Controls.Add(Me.btnOk)
		Me.Controls.Add(Me.txtDaysLeft)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmTrialInfo"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Trial Status Monitor"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
