<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintActivityReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintActivityReport))
        Dim UiComboBoxItem1 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem2 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblReportType = New System.Windows.Forms.Label()
        Me.datpkrToDate = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.datpkrFromDate = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.cboDetailSummary = New Janus.Windows.EditControls.UIComboBox()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(97, 107)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 27)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = " &Print"
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(183, 107)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(74, 27)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = " &Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'lblReportType
        '
        Me.lblReportType.AutoSize = True
        Me.lblReportType.Location = New System.Drawing.Point(10, 14)
        Me.lblReportType.Name = "lblReportType"
        Me.lblReportType.Size = New System.Drawing.Size(77, 16)
        Me.lblReportType.TabIndex = 8
        Me.lblReportType.Text = "Report Type"
        '
        'datpkrToDate
        '
        Me.datpkrToDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.datpkrToDate.Location = New System.Drawing.Point(93, 70)
        Me.datpkrToDate.Name = "datpkrToDate"
        Me.datpkrToDate.Size = New System.Drawing.Size(94, 22)
        Me.datpkrToDate.TabIndex = 2
        Me.datpkrToDate.Value = New Date(2012, 3, 19, 0, 0, 0, 0)
        Me.datpkrToDate.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        '
        'datpkrFromDate
        '
        Me.datpkrFromDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.datpkrFromDate.Location = New System.Drawing.Point(93, 42)
        Me.datpkrFromDate.Name = "datpkrFromDate"
        Me.datpkrFromDate.Size = New System.Drawing.Size(94, 22)
        Me.datpkrFromDate.TabIndex = 1
        Me.datpkrFromDate.Value = New Date(2012, 3, 19, 0, 0, 0, 0)
        Me.datpkrFromDate.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        '
        'cboDetailSummary
        '
        Me.cboDetailSummary.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem1.FormatStyle.Alpha = 0
        UiComboBoxItem1.IsSeparator = False
        UiComboBoxItem1.Text = "Detail"
        UiComboBoxItem1.Value = "Detail"
        UiComboBoxItem2.FormatStyle.Alpha = 0
        UiComboBoxItem2.IsSeparator = False
        UiComboBoxItem2.Text = "Summary"
        UiComboBoxItem2.Value = "Summary"
        Me.cboDetailSummary.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem1, UiComboBoxItem2})
        Me.cboDetailSummary.Location = New System.Drawing.Point(93, 12)
        Me.cboDetailSummary.Name = "cboDetailSummary"
        Me.cboDetailSummary.Size = New System.Drawing.Size(142, 22)
        Me.cboDetailSummary.TabIndex = 0
        Me.cboDetailSummary.Text = "UiComboBox1"
        Me.cboDetailSummary.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(18, 45)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(69, 16)
        Me.lblFromDate.TabIndex = 50
        Me.lblFromDate.Text = "From Date"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(35, 73)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(52, 16)
        Me.lblToDate.TabIndex = 51
        Me.lblToDate.Text = "To Date"
        '
        'frmPrintActivityReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(269, 146)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.cboDetailSummary)
        Me.Controls.Add(Me.datpkrFromDate)
        Me.Controls.Add(Me.datpkrToDate)
        Me.Controls.Add(Me.lblReportType)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintActivityReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inspection Activity Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblReportType As System.Windows.Forms.Label
    Friend WithEvents datpkrToDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents datpkrFromDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents cboDetailSummary As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents lblToDate As System.Windows.Forms.Label
End Class
