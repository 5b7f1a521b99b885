<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRptHODocs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRptHODocs))
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.rdoStandards = New System.Windows.Forms.RadioButton()
        Me.rdoPriority = New System.Windows.Forms.RadioButton()
        Me.rdoHomeSafety = New System.Windows.Forms.RadioButton()
        Me.gbxOptions = New System.Windows.Forms.GroupBox()
        Me.btnClose2 = New System.Windows.Forms.Button()
        Me.gbxOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(67, 138)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 27)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = " &Print"
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'rdoStandards
        '
        Me.rdoStandards.AutoSize = True
        Me.rdoStandards.Location = New System.Drawing.Point(19, 24)
        Me.rdoStandards.Name = "rdoStandards"
        Me.rdoStandards.Size = New System.Drawing.Size(124, 17)
        Me.rdoStandards.TabIndex = 8
        Me.rdoStandards.TabStop = True
        Me.rdoStandards.Text = "Standards and Goals"
        Me.rdoStandards.UseVisualStyleBackColor = True
        '
        'rdoPriority
        '
        Me.rdoPriority.AutoSize = True
        Me.rdoPriority.Location = New System.Drawing.Point(19, 50)
        Me.rdoPriority.Name = "rdoPriority"
        Me.rdoPriority.Size = New System.Drawing.Size(121, 17)
        Me.rdoPriority.TabIndex = 9
        Me.rdoPriority.TabStop = True
        Me.rdoPriority.Text = "Priority Maintenance"
        Me.rdoPriority.UseVisualStyleBackColor = True
        '
        'rdoHomeSafety
        '
        Me.rdoHomeSafety.AutoSize = True
        Me.rdoHomeSafety.Location = New System.Drawing.Point(19, 76)
        Me.rdoHomeSafety.Name = "rdoHomeSafety"
        Me.rdoHomeSafety.Size = New System.Drawing.Size(120, 17)
        Me.rdoHomeSafety.TabIndex = 10
        Me.rdoHomeSafety.TabStop = True
        Me.rdoHomeSafety.Text = "Home Safety Repair"
        Me.rdoHomeSafety.UseVisualStyleBackColor = True
        '
        'gbxOptions
        '
        Me.gbxOptions.Controls.Add(Me.rdoStandards)
        Me.gbxOptions.Controls.Add(Me.rdoPriority)
        Me.gbxOptions.Controls.Add(Me.rdoHomeSafety)
        Me.gbxOptions.Location = New System.Drawing.Point(12, 12)
        Me.gbxOptions.Name = "gbxOptions"
        Me.gbxOptions.Size = New System.Drawing.Size(221, 114)
        Me.gbxOptions.TabIndex = 12
        Me.gbxOptions.TabStop = False
        Me.gbxOptions.Text = "Options"
        '
        'btnClose2
        '
        Me.btnClose2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose2.Image = CType(resources.GetObject("btnClose2.Image"), System.Drawing.Image)
        Me.btnClose2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose2.Location = New System.Drawing.Point(153, 138)
        Me.btnClose2.Name = "btnClose2"
        Me.btnClose2.Size = New System.Drawing.Size(80, 27)
        Me.btnClose2.TabIndex = 14
        Me.btnClose2.Text = " &Close"
        Me.btnClose2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'frmRptHODocs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(245, 177)
        Me.Controls.Add(Me.btnClose2)
        Me.Controls.Add(Me.gbxOptions)
        Me.Controls.Add(Me.btnPrint)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRptHODocs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Homeowner Documents"
        Me.gbxOptions.ResumeLayout(False)
        Me.gbxOptions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents rdoStandards As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPriority As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHomeSafety As System.Windows.Forms.RadioButton
    Friend WithEvents gbxOptions As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose2 As System.Windows.Forms.Button
End Class
