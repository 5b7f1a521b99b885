<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorkstations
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWorkstations))
        Dim grdWorkstations_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnEnterLicense = New System.Windows.Forms.Button
        Me.grdWorkstations = New Janus.Windows.GridEX.GridEX
        Me.lblNumberWS = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        CType(Me.grdWorkstations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Number of Licensed Workstations:"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.Location = New System.Drawing.Point(15, 348)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 27)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = " &Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnEnterLicense
        '
        Me.btnEnterLicense.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnEnterLicense.Image = CType(resources.GetObject("btnEnterLicense.Image"), System.Drawing.Image)
        Me.btnEnterLicense.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEnterLicense.Location = New System.Drawing.Point(96, 348)
        Me.btnEnterLicense.Name = "btnEnterLicense"
        Me.btnEnterLicense.Size = New System.Drawing.Size(115, 27)
        Me.btnEnterLicense.TabIndex = 1
        Me.btnEnterLicense.Text = "&Enter License"
        Me.btnEnterLicense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEnterLicense.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'grdWorkstations
        '
        Me.grdWorkstations.AllowColumnDrag = False
        Me.grdWorkstations.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdWorkstations.AlternatingColors = True
        Me.grdWorkstations.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LemonChiffon
        Me.grdWorkstations.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        grdWorkstations_DesignTimeLayout.LayoutString = resources.GetString("grdWorkstations_DesignTimeLayout.LayoutString")
        Me.grdWorkstations.DesignTimeLayout = grdWorkstations_DesignTimeLayout
        Me.grdWorkstations.GroupByBoxVisible = False
        Me.grdWorkstations.Location = New System.Drawing.Point(15, 30)
        Me.grdWorkstations.Name = "grdWorkstations"
        Me.grdWorkstations.Size = New System.Drawing.Size(539, 312)
        Me.grdWorkstations.TabIndex = 4
        Me.grdWorkstations.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'lblNumberWS
        '
        Me.lblNumberWS.AutoSize = True
        Me.lblNumberWS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberWS.Location = New System.Drawing.Point(215, 9)
        Me.lblNumberWS.Name = "lblNumberWS"
        Me.lblNumberWS.Size = New System.Drawing.Size(84, 15)
        Me.lblNumberWS.TabIndex = 5
        Me.lblNumberWS.Text = "Workstations"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.Location = New System.Drawing.Point(474, 348)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 27)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "  &OK"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmWorkstations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 391)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEnterLicense)
        Me.Controls.Add(Me.lblNumberWS)
        Me.Controls.Add(Me.grdWorkstations)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWorkstations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Maintain Workstations"
        CType(Me.grdWorkstations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEnterLicense As System.Windows.Forms.Button
    Friend WithEvents grdWorkstations As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblNumberWS As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
