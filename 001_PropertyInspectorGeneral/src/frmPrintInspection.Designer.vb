<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintInspection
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintInspection))
        Dim _grdEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPDF = New System.Windows.Forms.RadioButton()
        Me.picPDF = New System.Windows.Forms.PictureBox()
        Me.picMSWord = New System.Windows.Forms.PictureBox()
        Me.btnMSWord = New System.Windows.Forms.RadioButton()
        Me.gbxOutputOption = New System.Windows.Forms.GroupBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.grdEX1 = New Janus.Windows.GridEX.GridEX()
        Me.gbxReportType = New System.Windows.Forms.GroupBox()
        Me.rdoSummary = New System.Windows.Forms.RadioButton()
        Me.rdoDetail = New System.Windows.Forms.RadioButton()
        Me.gbxReportOptions = New System.Windows.Forms.GroupBox()
        Me.chkDisclaimer = New Janus.Windows.EditControls.UICheckBox()
        Me.chkSummary = New Janus.Windows.EditControls.UICheckBox()
        Me.chkDef = New Janus.Windows.EditControls.UICheckBox()
        Me.chkIntro = New Janus.Windows.EditControls.UICheckBox()
        Me.chkTOC = New Janus.Windows.EditControls.UICheckBox()
        Me.chkCover = New Janus.Windows.EditControls.UICheckBox()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.lblFileName = New System.Windows.Forms.Label()
        CType(Me.picPDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMSWord, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxOutputOption.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxReportType.SuspendLayout()
        Me.gbxReportOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(836, 404)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 27)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = " &Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnPDF
        '
        Me.btnPDF.AutoSize = True
        Me.btnPDF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPDF.Location = New System.Drawing.Point(45, 24)
        Me.btnPDF.Name = "btnPDF"
        Me.btnPDF.Size = New System.Drawing.Size(87, 19)
        Me.btnPDF.TabIndex = 2
        Me.btnPDF.TabStop = True
        Me.btnPDF.Text = "Adobe PDF"
        Me.btnPDF.UseVisualStyleBackColor = True
        '
        'picPDF
        '
        Me.picPDF.Image = CType(resources.GetObject("picPDF.Image"), System.Drawing.Image)
        Me.picPDF.Location = New System.Drawing.Point(22, 24)
        Me.picPDF.Name = "picPDF"
        Me.picPDF.Size = New System.Drawing.Size(20, 22)
        Me.picPDF.TabIndex = 29
        Me.picPDF.TabStop = False
        '
        'picMSWord
        '
        Me.picMSWord.Image = CType(resources.GetObject("picMSWord.Image"), System.Drawing.Image)
        Me.picMSWord.Location = New System.Drawing.Point(22, 55)
        Me.picMSWord.Name = "picMSWord"
        Me.picMSWord.Size = New System.Drawing.Size(20, 22)
        Me.picMSWord.TabIndex = 30
        Me.picMSWord.TabStop = False
        '
        'btnMSWord
        '
        Me.btnMSWord.AutoSize = True
        Me.btnMSWord.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMSWord.Location = New System.Drawing.Point(45, 55)
        Me.btnMSWord.Name = "btnMSWord"
        Me.btnMSWord.Size = New System.Drawing.Size(74, 19)
        Me.btnMSWord.TabIndex = 3
        Me.btnMSWord.TabStop = True
        Me.btnMSWord.Text = "MS Word"
        Me.btnMSWord.UseVisualStyleBackColor = True
        '
        'gbxOutputOption
        '
        Me.gbxOutputOption.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxOutputOption.Controls.Add(Me.btnMSWord)
        Me.gbxOutputOption.Controls.Add(Me.picMSWord)
        Me.gbxOutputOption.Controls.Add(Me.picPDF)
        Me.gbxOutputOption.Controls.Add(Me.btnPDF)
        Me.gbxOutputOption.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxOutputOption.Location = New System.Drawing.Point(530, 343)
        Me.gbxOutputOption.Name = "gbxOutputOption"
        Me.gbxOutputOption.Size = New System.Drawing.Size(161, 88)
        Me.gbxOutputOption.TabIndex = 1
        Me.gbxOutputOption.TabStop = False
        Me.gbxOutputOption.Text = "Output"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(750, 404)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 27)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = " &Print"
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Location = New System.Drawing.Point(12, 14)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(46, 15)
        Me.lblSearch.TabIndex = 160
        Me.lblSearch.Text = "Search"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(64, 11)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(351, 21)
        Me.txtSearch.TabIndex = 159
        '
        'grdEX1
        '
        Me.grdEX1.AllowColumnDrag = False
        Me.grdEX1.AlternatingColors = True
        Me.grdEX1.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.LemonChiffon
        Me.grdEX1.ColumnAutoResize = True
        _grdEX1_DesignTimeLayout.LayoutString = resources.GetString("grdEX1_DesignTimeLayout.LayoutString")
        Me.grdEX1.DesignTimeLayout = _grdEX1_DesignTimeLayout
        Me.grdEX1.GroupByBoxVisible = False
        Me.grdEX1.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.grdEX1.Location = New System.Drawing.Point(12, 43)
        Me.grdEX1.Name = "grdEX1"
        Me.grdEX1.Size = New System.Drawing.Size(904, 259)
        Me.grdEX1.TabIndex = 158
        Me.grdEX1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'gbxReportType
        '
        Me.gbxReportType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxReportType.Controls.Add(Me.rdoSummary)
        Me.gbxReportType.Controls.Add(Me.rdoDetail)
        Me.gbxReportType.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxReportType.Location = New System.Drawing.Point(12, 343)
        Me.gbxReportType.Name = "gbxReportType"
        Me.gbxReportType.Size = New System.Drawing.Size(130, 88)
        Me.gbxReportType.TabIndex = 161
        Me.gbxReportType.TabStop = False
        Me.gbxReportType.Text = "Report Type"
        '
        'rdoSummary
        '
        Me.rdoSummary.AutoSize = True
        Me.rdoSummary.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSummary.Location = New System.Drawing.Point(21, 55)
        Me.rdoSummary.Name = "rdoSummary"
        Me.rdoSummary.Size = New System.Drawing.Size(78, 19)
        Me.rdoSummary.TabIndex = 3
        Me.rdoSummary.TabStop = True
        Me.rdoSummary.Text = "Summary"
        Me.rdoSummary.UseVisualStyleBackColor = True
        '
        'rdoDetail
        '
        Me.rdoDetail.AutoSize = True
        Me.rdoDetail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoDetail.Location = New System.Drawing.Point(21, 25)
        Me.rdoDetail.Name = "rdoDetail"
        Me.rdoDetail.Size = New System.Drawing.Size(57, 19)
        Me.rdoDetail.TabIndex = 2
        Me.rdoDetail.TabStop = True
        Me.rdoDetail.Text = "Detail"
        Me.rdoDetail.UseVisualStyleBackColor = True
        '
        'gbxReportOptions
        '
        Me.gbxReportOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxReportOptions.Controls.Add(Me.chkDisclaimer)
        Me.gbxReportOptions.Controls.Add(Me.chkSummary)
        Me.gbxReportOptions.Controls.Add(Me.chkDef)
        Me.gbxReportOptions.Controls.Add(Me.chkIntro)
        Me.gbxReportOptions.Controls.Add(Me.chkTOC)
        Me.gbxReportOptions.Controls.Add(Me.chkCover)
        Me.gbxReportOptions.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxReportOptions.Location = New System.Drawing.Point(148, 343)
        Me.gbxReportOptions.Name = "gbxReportOptions"
        Me.gbxReportOptions.Size = New System.Drawing.Size(376, 88)
        Me.gbxReportOptions.TabIndex = 162
        Me.gbxReportOptions.TabStop = False
        Me.gbxReportOptions.Text = "Report Options"
        '
        'chkDisclaimer
        '
        Me.chkDisclaimer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisclaimer.Location = New System.Drawing.Point(113, 51)
        Me.chkDisclaimer.Name = "chkDisclaimer"
        Me.chkDisclaimer.Size = New System.Drawing.Size(83, 23)
        Me.chkDisclaimer.TabIndex = 53
        Me.chkDisclaimer.Text = "Disclaimer"
        Me.chkDisclaimer.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkSummary
        '
        Me.chkSummary.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSummary.Location = New System.Drawing.Point(21, 51)
        Me.chkSummary.Name = "chkSummary"
        Me.chkSummary.Size = New System.Drawing.Size(83, 23)
        Me.chkSummary.TabIndex = 52
        Me.chkSummary.Text = "Summary"
        Me.chkSummary.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkDef
        '
        Me.chkDef.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDef.Location = New System.Drawing.Point(281, 21)
        Me.chkDef.Name = "chkDef"
        Me.chkDef.Size = New System.Drawing.Size(83, 23)
        Me.chkDef.TabIndex = 51
        Me.chkDef.Text = "Definitions"
        Me.chkDef.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkIntro
        '
        Me.chkIntro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIntro.Location = New System.Drawing.Point(192, 21)
        Me.chkIntro.Name = "chkIntro"
        Me.chkIntro.Size = New System.Drawing.Size(83, 23)
        Me.chkIntro.TabIndex = 50
        Me.chkIntro.Text = "Introduction"
        Me.chkIntro.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkTOC
        '
        Me.chkTOC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTOC.Location = New System.Drawing.Point(113, 21)
        Me.chkTOC.Name = "chkTOC"
        Me.chkTOC.Size = New System.Drawing.Size(73, 23)
        Me.chkTOC.TabIndex = 49
        Me.chkTOC.Text = "Contents"
        Me.chkTOC.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkCover
        '
        Me.chkCover.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCover.Location = New System.Drawing.Point(21, 21)
        Me.chkCover.Name = "chkCover"
        Me.chkCover.Size = New System.Drawing.Size(83, 23)
        Me.chkCover.TabIndex = 48
        Me.chkCover.Text = "Cover Page"
        Me.chkCover.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtFileName
        '
        Me.txtFileName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileName.Location = New System.Drawing.Point(87, 312)
        Me.txtFileName.MaxLength = 255
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(604, 21)
        Me.txtFileName.TabIndex = 164
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.BackColor = System.Drawing.Color.Transparent
        Me.lblFileName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.ForeColor = System.Drawing.Color.Black
        Me.lblFileName.Location = New System.Drawing.Point(19, 314)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(62, 15)
        Me.lblFileName.TabIndex = 163
        Me.lblFileName.Text = "File Name"
        '
        'frmPrintInspection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(928, 443)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.gbxReportOptions)
        Me.Controls.Add(Me.gbxReportType)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.grdEX1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.gbxOutputOption)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintInspection"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Inspection Report"
        CType(Me.picPDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMSWord, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxOutputOption.ResumeLayout(False)
        Me.gbxOutputOption.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxReportType.ResumeLayout(False)
        Me.gbxReportType.PerformLayout()
        Me.gbxReportOptions.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPDF As System.Windows.Forms.RadioButton
    Friend WithEvents picPDF As System.Windows.Forms.PictureBox
    Friend WithEvents picMSWord As System.Windows.Forms.PictureBox
    Friend WithEvents btnMSWord As System.Windows.Forms.RadioButton
    Friend WithEvents gbxOutputOption As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents grdEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents gbxReportType As System.Windows.Forms.GroupBox
    Friend WithEvents rdoSummary As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDetail As System.Windows.Forms.RadioButton
    Friend WithEvents gbxReportOptions As System.Windows.Forms.GroupBox
    Friend WithEvents chkDef As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkIntro As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkTOC As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkCover As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkDisclaimer As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkSummary As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblFileName As System.Windows.Forms.Label
End Class
