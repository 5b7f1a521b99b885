<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInspectionSummary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInspectionSummary))
        Me.lblFont = New System.Windows.Forms.Label
        Me.cboPointSizes = New Janus.Windows.EditControls.UIComboBox
        Me.cboFonts = New Janus.Windows.EditControls.UIComboBox
        Me.btnBlack = New System.Windows.Forms.Button
        Me.btnRed = New System.Windows.Forms.Button
        Me.btnUnderline = New System.Windows.Forms.Button
        Me.btnItalic = New System.Windows.Forms.Button
        Me.btnBold = New System.Windows.Forms.Button
        Me.txtEditText = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'lblFont
        '
        Me.lblFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFont.AutoSize = True
        Me.lblFont.Location = New System.Drawing.Point(18, 451)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.Size = New System.Drawing.Size(34, 16)
        Me.lblFont.TabIndex = 77
        Me.lblFont.Text = "Font"
        '
        'cboPointSizes
        '
        Me.cboPointSizes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboPointSizes.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboPointSizes.Location = New System.Drawing.Point(261, 449)
        Me.cboPointSizes.Name = "cboPointSizes"
        Me.cboPointSizes.Size = New System.Drawing.Size(55, 22)
        Me.cboPointSizes.TabIndex = 69
        Me.cboPointSizes.Text = "UiComboBox1"
        Me.cboPointSizes.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cboFonts
        '
        Me.cboFonts.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboFonts.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboFonts.Location = New System.Drawing.Point(58, 449)
        Me.cboFonts.Name = "cboFonts"
        Me.cboFonts.Size = New System.Drawing.Size(197, 22)
        Me.cboFonts.TabIndex = 68
        Me.cboFonts.Text = "UiComboBox1"
        Me.cboFonts.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnBlack
        '
        Me.btnBlack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBlack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBlack.Image = CType(resources.GetObject("btnBlack.Image"), System.Drawing.Image)
        Me.btnBlack.Location = New System.Drawing.Point(442, 447)
        Me.btnBlack.Name = "btnBlack"
        Me.btnBlack.Size = New System.Drawing.Size(24, 27)
        Me.btnBlack.TabIndex = 74
        Me.btnBlack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBlack.UseVisualStyleBackColor = True
        '
        'btnRed
        '
        Me.btnRed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRed.Image = CType(resources.GetObject("btnRed.Image"), System.Drawing.Image)
        Me.btnRed.Location = New System.Drawing.Point(412, 447)
        Me.btnRed.Name = "btnRed"
        Me.btnRed.Size = New System.Drawing.Size(24, 27)
        Me.btnRed.TabIndex = 73
        Me.btnRed.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRed.UseVisualStyleBackColor = True
        '
        'btnUnderline
        '
        Me.btnUnderline.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnderline.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnderline.Image = CType(resources.GetObject("btnUnderline.Image"), System.Drawing.Image)
        Me.btnUnderline.Location = New System.Drawing.Point(382, 447)
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Size = New System.Drawing.Size(24, 27)
        Me.btnUnderline.TabIndex = 72
        Me.btnUnderline.UseVisualStyleBackColor = True
        '
        'btnItalic
        '
        Me.btnItalic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnItalic.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnItalic.Image = CType(resources.GetObject("btnItalic.Image"), System.Drawing.Image)
        Me.btnItalic.Location = New System.Drawing.Point(352, 447)
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.Size = New System.Drawing.Size(24, 27)
        Me.btnItalic.TabIndex = 71
        Me.btnItalic.UseVisualStyleBackColor = True
        '
        'btnBold
        '
        Me.btnBold.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBold.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBold.Image = CType(resources.GetObject("btnBold.Image"), System.Drawing.Image)
        Me.btnBold.Location = New System.Drawing.Point(322, 447)
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Size = New System.Drawing.Size(24, 27)
        Me.btnBold.TabIndex = 70
        Me.btnBold.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBold.UseVisualStyleBackColor = True
        '
        'txtEditText
        '
        Me.txtEditText.AcceptsTab = True
        Me.txtEditText.Location = New System.Drawing.Point(12, 12)
        Me.txtEditText.Name = "txtEditText"
        Me.txtEditText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtEditText.Size = New System.Drawing.Size(744, 422)
        Me.txtEditText.TabIndex = 78
        Me.txtEditText.Text = ""
        '
        'frmInspectionSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 483)
        Me.Controls.Add(Me.txtEditText)
        Me.Controls.Add(Me.lblFont)
        Me.Controls.Add(Me.cboPointSizes)
        Me.Controls.Add(Me.cboFonts)
        Me.Controls.Add(Me.btnBlack)
        Me.Controls.Add(Me.btnRed)
        Me.Controls.Add(Me.btnUnderline)
        Me.Controls.Add(Me.btnItalic)
        Me.Controls.Add(Me.btnBold)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInspectionSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inspection Summary"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents cboPointSizes As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents cboFonts As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents btnBlack As System.Windows.Forms.Button
    Friend WithEvents btnRed As System.Windows.Forms.Button
    Friend WithEvents btnUnderline As System.Windows.Forms.Button
    Friend WithEvents btnItalic As System.Windows.Forms.Button
    Friend WithEvents btnBold As System.Windows.Forms.Button
    Friend WithEvents txtEditText As System.Windows.Forms.RichTextBox
End Class
