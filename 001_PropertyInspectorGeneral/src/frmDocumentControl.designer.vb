<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDocumentControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocumentControl))
        Me.lblTOC = New System.Windows.Forms.Label
        Me.lblDisclaimer = New System.Windows.Forms.Label
        Me.lblIntroduction = New System.Windows.Forms.Label
        Me.btnEditTOC = New System.Windows.Forms.Button
        Me.btnEditDisclaimer = New System.Windows.Forms.Button
        Me.btnEditIntroduction = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnEditSummary = New System.Windows.Forms.Button
        Me.lblSummary = New System.Windows.Forms.Label
        Me.btnEditCoverPage = New System.Windows.Forms.Button
        Me.lblCoverPage = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblTOC
        '
        Me.lblTOC.AutoSize = True
        Me.lblTOC.Location = New System.Drawing.Point(26, 17)
        Me.lblTOC.Name = "lblTOC"
        Me.lblTOC.Size = New System.Drawing.Size(108, 16)
        Me.lblTOC.TabIndex = 58
        Me.lblTOC.Text = "Table of Contents"
        '
        'lblDisclaimer
        '
        Me.lblDisclaimer.AutoSize = True
        Me.lblDisclaimer.Location = New System.Drawing.Point(65, 116)
        Me.lblDisclaimer.Name = "lblDisclaimer"
        Me.lblDisclaimer.Size = New System.Drawing.Size(69, 16)
        Me.lblDisclaimer.TabIndex = 59
        Me.lblDisclaimer.Text = "Disclaimer"
        '
        'lblIntroduction
        '
        Me.lblIntroduction.AutoSize = True
        Me.lblIntroduction.Location = New System.Drawing.Point(59, 50)
        Me.lblIntroduction.Name = "lblIntroduction"
        Me.lblIntroduction.Size = New System.Drawing.Size(75, 16)
        Me.lblIntroduction.TabIndex = 60
        Me.lblIntroduction.Text = "Introduction"
        '
        'btnEditTOC
        '
        Me.btnEditTOC.Image = CType(resources.GetObject("btnEditTOC.Image"), System.Drawing.Image)
        Me.btnEditTOC.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditTOC.Location = New System.Drawing.Point(140, 12)
        Me.btnEditTOC.Name = "btnEditTOC"
        Me.btnEditTOC.Size = New System.Drawing.Size(80, 27)
        Me.btnEditTOC.TabIndex = 0
        Me.btnEditTOC.Text = " &Edit"
        Me.btnEditTOC.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnEditDisclaimer
        '
        Me.btnEditDisclaimer.Image = CType(resources.GetObject("btnEditDisclaimer.Image"), System.Drawing.Image)
        Me.btnEditDisclaimer.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditDisclaimer.Location = New System.Drawing.Point(140, 111)
        Me.btnEditDisclaimer.Name = "btnEditDisclaimer"
        Me.btnEditDisclaimer.Size = New System.Drawing.Size(80, 27)
        Me.btnEditDisclaimer.TabIndex = 3
        Me.btnEditDisclaimer.Text = " &Edit"
        Me.btnEditDisclaimer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnEditIntroduction
        '
        Me.btnEditIntroduction.Image = CType(resources.GetObject("btnEditIntroduction.Image"), System.Drawing.Image)
        Me.btnEditIntroduction.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditIntroduction.Location = New System.Drawing.Point(140, 45)
        Me.btnEditIntroduction.Name = "btnEditIntroduction"
        Me.btnEditIntroduction.Size = New System.Drawing.Size(80, 27)
        Me.btnEditIntroduction.TabIndex = 1
        Me.btnEditIntroduction.Text = " &Edit"
        Me.btnEditIntroduction.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(154, 148)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 27)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = " &Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnEditSummary
        '
        Me.btnEditSummary.Image = CType(resources.GetObject("btnEditSummary.Image"), System.Drawing.Image)
        Me.btnEditSummary.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditSummary.Location = New System.Drawing.Point(140, 78)
        Me.btnEditSummary.Name = "btnEditSummary"
        Me.btnEditSummary.Size = New System.Drawing.Size(80, 27)
        Me.btnEditSummary.TabIndex = 2
        Me.btnEditSummary.Text = " &Edit"
        Me.btnEditSummary.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblSummary
        '
        Me.lblSummary.AutoSize = True
        Me.lblSummary.Location = New System.Drawing.Point(32, 83)
        Me.lblSummary.Name = "lblSummary"
        Me.lblSummary.Size = New System.Drawing.Size(102, 16)
        Me.lblSummary.TabIndex = 65
        Me.lblSummary.Text = "Summary Notes"
        '
        'btnEditCoverPage
        '
        Me.btnEditCoverPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEditCoverPage.Image = CType(resources.GetObject("btnEditCoverPage.Image"), System.Drawing.Image)
        Me.btnEditCoverPage.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditCoverPage.Location = New System.Drawing.Point(35, 148)
        Me.btnEditCoverPage.Name = "btnEditCoverPage"
        Me.btnEditCoverPage.Size = New System.Drawing.Size(80, 27)
        Me.btnEditCoverPage.TabIndex = 0
        Me.btnEditCoverPage.Text = " &Edit"
        Me.btnEditCoverPage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEditCoverPage.Visible = False
        '
        'lblCoverPage
        '
        Me.lblCoverPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCoverPage.AutoSize = True
        Me.lblCoverPage.Location = New System.Drawing.Point(13, 148)
        Me.lblCoverPage.Name = "lblCoverPage"
        Me.lblCoverPage.Size = New System.Drawing.Size(74, 16)
        Me.lblCoverPage.TabIndex = 67
        Me.lblCoverPage.Text = "Cover Page"
        Me.lblCoverPage.Visible = False
        '
        'frmDocumentControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(246, 187)
        Me.Controls.Add(Me.btnEditCoverPage)
        Me.Controls.Add(Me.lblCoverPage)
        Me.Controls.Add(Me.btnEditSummary)
        Me.Controls.Add(Me.lblSummary)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnEditIntroduction)
        Me.Controls.Add(Me.btnEditDisclaimer)
        Me.Controls.Add(Me.btnEditTOC)
        Me.Controls.Add(Me.lblIntroduction)
        Me.Controls.Add(Me.lblDisclaimer)
        Me.Controls.Add(Me.lblTOC)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDocumentControl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Document Control"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTOC As System.Windows.Forms.Label
    Friend WithEvents lblDisclaimer As System.Windows.Forms.Label
    Friend WithEvents lblIntroduction As System.Windows.Forms.Label
    Friend WithEvents btnEditTOC As System.Windows.Forms.Button
    Friend WithEvents btnEditDisclaimer As System.Windows.Forms.Button
    Friend WithEvents btnEditIntroduction As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnEditSummary As System.Windows.Forms.Button
    Friend WithEvents lblSummary As System.Windows.Forms.Label
    Friend WithEvents btnEditCoverPage As System.Windows.Forms.Button
    Friend WithEvents lblCoverPage As System.Windows.Forms.Label
End Class
