<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDocumentControlEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDocumentControlEdit))
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtEditText = New System.Windows.Forms.RichTextBox
        Me.btnBold = New System.Windows.Forms.Button
        Me.btnItalic = New System.Windows.Forms.Button
        Me.btnUnderline = New System.Windows.Forms.Button
        Me.btnRed = New System.Windows.Forms.Button
        Me.btnBlack = New System.Windows.Forms.Button
        Me.cboFonts = New Janus.Windows.EditControls.UIComboBox
        Me.cboPointSizes = New Janus.Windows.EditControls.UIComboBox
        Me.lblFont = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(571, 443)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(84, 27)
        Me.btnSave.TabIndex = 8
        Me.btnSave.Text = "  &Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.Location = New System.Drawing.Point(661, 443)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 27)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = " &Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtEditText
        '
        Me.txtEditText.AcceptsTab = True
        Me.txtEditText.Location = New System.Drawing.Point(12, 12)
        Me.txtEditText.Name = "txtEditText"
        Me.txtEditText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtEditText.Size = New System.Drawing.Size(729, 422)
        Me.txtEditText.TabIndex = 0
        Me.txtEditText.Text = ""
        '
        'btnBold
        '
        Me.btnBold.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBold.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBold.Image = CType(resources.GetObject("btnBold.Image"), System.Drawing.Image)
        Me.btnBold.Location = New System.Drawing.Point(321, 443)
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Size = New System.Drawing.Size(24, 27)
        Me.btnBold.TabIndex = 3
        Me.btnBold.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBold.UseVisualStyleBackColor = True
        '
        'btnItalic
        '
        Me.btnItalic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnItalic.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnItalic.Image = CType(resources.GetObject("btnItalic.Image"), System.Drawing.Image)
        Me.btnItalic.Location = New System.Drawing.Point(351, 443)
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.Size = New System.Drawing.Size(24, 27)
        Me.btnItalic.TabIndex = 4
        Me.btnItalic.UseVisualStyleBackColor = True
        '
        'btnUnderline
        '
        Me.btnUnderline.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnderline.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnderline.Image = CType(resources.GetObject("btnUnderline.Image"), System.Drawing.Image)
        Me.btnUnderline.Location = New System.Drawing.Point(381, 443)
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Size = New System.Drawing.Size(24, 27)
        Me.btnUnderline.TabIndex = 5
        Me.btnUnderline.UseVisualStyleBackColor = True
        '
        'btnRed
        '
        Me.btnRed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRed.Image = CType(resources.GetObject("btnRed.Image"), System.Drawing.Image)
        Me.btnRed.Location = New System.Drawing.Point(411, 443)
        Me.btnRed.Name = "btnRed"
        Me.btnRed.Size = New System.Drawing.Size(24, 27)
        Me.btnRed.TabIndex = 6
        Me.btnRed.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRed.UseVisualStyleBackColor = True
        '
        'btnBlack
        '
        Me.btnBlack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBlack.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBlack.Image = CType(resources.GetObject("btnBlack.Image"), System.Drawing.Image)
        Me.btnBlack.Location = New System.Drawing.Point(441, 443)
        Me.btnBlack.Name = "btnBlack"
        Me.btnBlack.Size = New System.Drawing.Size(24, 27)
        Me.btnBlack.TabIndex = 7
        Me.btnBlack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBlack.UseVisualStyleBackColor = True
        '
        'cboFonts
        '
        Me.cboFonts.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboFonts.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboFonts.Location = New System.Drawing.Point(57, 445)
        Me.cboFonts.Name = "cboFonts"
        Me.cboFonts.Size = New System.Drawing.Size(197, 22)
        Me.cboFonts.TabIndex = 1
        Me.cboFonts.Text = "UiComboBox1"
        Me.cboFonts.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'cboPointSizes
        '
        Me.cboPointSizes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboPointSizes.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboPointSizes.Location = New System.Drawing.Point(260, 445)
        Me.cboPointSizes.Name = "cboPointSizes"
        Me.cboPointSizes.Size = New System.Drawing.Size(55, 22)
        Me.cboPointSizes.TabIndex = 2
        Me.cboPointSizes.Text = "UiComboBox1"
        Me.cboPointSizes.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'lblFont
        '
        Me.lblFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFont.AutoSize = True
        Me.lblFont.Location = New System.Drawing.Point(17, 447)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.Size = New System.Drawing.Size(34, 16)
        Me.lblFont.TabIndex = 67
        Me.lblFont.Text = "Font"
        '
        'frmDocumentControlEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(753, 479)
        Me.Controls.Add(Me.lblFont)
        Me.Controls.Add(Me.cboPointSizes)
        Me.Controls.Add(Me.cboFonts)
        Me.Controls.Add(Me.btnBlack)
        Me.Controls.Add(Me.btnRed)
        Me.Controls.Add(Me.btnUnderline)
        Me.Controls.Add(Me.btnItalic)
        Me.Controls.Add(Me.btnBold)
        Me.Controls.Add(Me.txtEditText)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmDocumentControlEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Document Control - Edit"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtEditText As System.Windows.Forms.RichTextBox
    Friend WithEvents btnBold As System.Windows.Forms.Button
    Friend WithEvents btnItalic As System.Windows.Forms.Button
    Friend WithEvents btnUnderline As System.Windows.Forms.Button
    Friend WithEvents btnRed As System.Windows.Forms.Button
    Friend WithEvents btnBlack As System.Windows.Forms.Button
    Friend WithEvents cboFonts As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents cboPointSizes As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents lblFont As System.Windows.Forms.Label
End Class
