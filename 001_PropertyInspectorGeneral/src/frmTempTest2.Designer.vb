<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTempTest2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTempTest2))
        Me.lstboxNotes = New System.Windows.Forms.ListBox()
        Me.lblPreDefined = New System.Windows.Forms.Label()
        Me.lblItems = New System.Windows.Forms.Label()
        Me.lstboxPreDefined = New System.Windows.Forms.ListBox()
        Me.lblTemplate = New System.Windows.Forms.Label()
        Me.lblComments = New System.Windows.Forms.Label()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.txtTempComments = New System.Windows.Forms.TextBox()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.lstboxNotesNumbers = New System.Windows.Forms.ListBox()
        Me.lblClick = New System.Windows.Forms.Label()
        Me.lblCondition = New System.Windows.Forms.Label()
        Me.cboCondition = New Janus.Windows.EditControls.UIComboBox()
        Me.picPicsLoaded = New System.Windows.Forms.PictureBox()
        Me.btnPictures = New System.Windows.Forms.Button()
        CType(Me.picPicsLoaded, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstboxNotes
        '
        Me.lstboxNotes.AllowDrop = True
        Me.lstboxNotes.FormattingEnabled = True
        Me.lstboxNotes.HorizontalScrollbar = True
        Me.lstboxNotes.ItemHeight = 16
        Me.lstboxNotes.Location = New System.Drawing.Point(174, 166)
        Me.lstboxNotes.Name = "lstboxNotes"
        Me.lstboxNotes.Size = New System.Drawing.Size(410, 324)
        Me.lstboxNotes.TabIndex = 127
        '
        'lblPreDefined
        '
        Me.lblPreDefined.AutoSize = True
        Me.lblPreDefined.BackColor = System.Drawing.Color.Transparent
        Me.lblPreDefined.Location = New System.Drawing.Point(590, 79)
        Me.lblPreDefined.Name = "lblPreDefined"
        Me.lblPreDefined.Size = New System.Drawing.Size(75, 16)
        Me.lblPreDefined.TabIndex = 126
        Me.lblPreDefined.Text = "Pre-Defined"
        '
        'lblItems
        '
        Me.lblItems.AutoSize = True
        Me.lblItems.BackColor = System.Drawing.Color.Transparent
        Me.lblItems.Location = New System.Drawing.Point(625, 95)
        Me.lblItems.Name = "lblItems"
        Me.lblItems.Size = New System.Drawing.Size(40, 16)
        Me.lblItems.TabIndex = 125
        Me.lblItems.Text = "Items"
        '
        'lstboxPreDefined
        '
        Me.lstboxPreDefined.AllowDrop = True
        Me.lstboxPreDefined.FormattingEnabled = True
        Me.lstboxPreDefined.HorizontalScrollbar = True
        Me.lstboxPreDefined.ItemHeight = 16
        Me.lstboxPreDefined.Location = New System.Drawing.Point(671, 73)
        Me.lstboxPreDefined.Name = "lstboxPreDefined"
        Me.lstboxPreDefined.Size = New System.Drawing.Size(419, 452)
        Me.lstboxPreDefined.TabIndex = 124
        '
        'lblTemplate
        '
        Me.lblTemplate.AutoSize = True
        Me.lblTemplate.BackColor = System.Drawing.Color.Transparent
        Me.lblTemplate.Location = New System.Drawing.Point(60, 79)
        Me.lblTemplate.Name = "lblTemplate"
        Me.lblTemplate.Size = New System.Drawing.Size(60, 16)
        Me.lblTemplate.TabIndex = 123
        Me.lblTemplate.Text = "Template"
        '
        'lblComments
        '
        Me.lblComments.AutoSize = True
        Me.lblComments.BackColor = System.Drawing.Color.Transparent
        Me.lblComments.Location = New System.Drawing.Point(49, 95)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.Size = New System.Drawing.Size(71, 16)
        Me.lblComments.TabIndex = 122
        Me.lblComments.Text = "Comments"
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.BackColor = System.Drawing.Color.Transparent
        Me.lblNotes.Location = New System.Drawing.Point(36, 168)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(42, 16)
        Me.lblNotes.TabIndex = 121
        Me.lblNotes.Text = "Report Notes"
        '
        'txtTempComments
        '
        Me.txtTempComments.AllowDrop = True
        Me.txtTempComments.Location = New System.Drawing.Point(126, 76)
        Me.txtTempComments.Multiline = True
        Me.txtTempComments.Name = "txtTempComments"
        Me.txtTempComments.Size = New System.Drawing.Size(458, 84)
        Me.txtTempComments.TabIndex = 120
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.Location = New System.Drawing.Point(320, 498)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(80, 27)
        Me.btnEdit.TabIndex = 130
        Me.btnEdit.Text = " &Edit"
        Me.btnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.Location = New System.Drawing.Point(234, 498)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 27)
        Me.btnAdd.TabIndex = 128
        Me.btnAdd.Text = " &Add"
        Me.btnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.Location = New System.Drawing.Point(406, 498)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 27)
        Me.btnDelete.TabIndex = 129
        Me.btnDelete.Text = " &Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'lstboxNotesNumbers
        '
        Me.lstboxNotesNumbers.FormattingEnabled = True
        Me.lstboxNotesNumbers.ItemHeight = 16
        Me.lstboxNotesNumbers.Location = New System.Drawing.Point(126, 166)
        Me.lstboxNotesNumbers.Name = "lstboxNotesNumbers"
        Me.lstboxNotesNumbers.Size = New System.Drawing.Size(42, 324)
        Me.lstboxNotesNumbers.TabIndex = 128
        '
        'lblClick
        '
        Me.lblClick.AutoSize = True
        Me.lblClick.BackColor = System.Drawing.Color.Transparent
        Me.lblClick.Location = New System.Drawing.Point(668, 54)
        Me.lblClick.Name = "lblClick"
        Me.lblClick.Size = New System.Drawing.Size(386, 16)
        Me.lblClick.TabIndex = 131
        Me.lblClick.Text = "Click and Drag any Pre-Defined Items to the Comments or Notes."
        '
        'lblCondition
        '
        Me.lblCondition.AutoSize = True
        Me.lblCondition.BackColor = System.Drawing.Color.Transparent
        Me.lblCondition.Location = New System.Drawing.Point(58, 51)
        Me.lblCondition.Name = "lblCondition"
        Me.lblCondition.Size = New System.Drawing.Size(62, 16)
        Me.lblCondition.TabIndex = 132
        Me.lblCondition.Text = "Condition"
        '
        'cboCondition
        '
        Me.cboCondition.ComboStyle = CType(1, Janus.Windows.EditControls.ComboStyle)
        Me.cboCondition.Location = New System.Drawing.Point(126, 48)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(188, 22)
        Me.cboCondition.TabIndex = 133
        Me.cboCondition.VisualStyle = CType(5, Janus.Windows.UI.VisualStyle)
        '
        'picPicsLoaded
        '
        Me.picPicsLoaded.BackColor = System.Drawing.Color.Transparent
        Me.picPicsLoaded.Image = CType(resources.GetObject("picPicsLoaded.Image"), System.Drawing.Image)
        Me.picPicsLoaded.Location = New System.Drawing.Point(477, 50)
        Me.picPicsLoaded.Name = "picPicsLoaded"
        Me.picPicsLoaded.Size = New System.Drawing.Size(20, 20)
        Me.picPicsLoaded.TabIndex = 135
        Me.picPicsLoaded.TabStop = False
        '
        'btnPictures
        '
        Me.btnPictures.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPictures.Image = CType(resources.GetObject("btnPictures.Image"), System.Drawing.Image)
        Me.btnPictures.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPictures.Location = New System.Drawing.Point(500, 46)
        Me.btnPictures.Name = "btnPictures"
        Me.btnPictures.Size = New System.Drawing.Size(84, 24)
        Me.btnPictures.TabIndex = 134
        Me.btnPictures.Text = " &Pictures"
        Me.btnPictures.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPictures.UseVisualStyleBackColor = True
        '
        'frmTempTest2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1217, 567)
        Me.Controls.Add(Me.picPicsLoaded)
        Me.Controls.Add(Me.btnPictures)
        Me.Controls.Add(Me.cboCondition)
        Me.Controls.Add(Me.lblCondition)
        Me.Controls.Add(Me.lblClick)
        Me.Controls.Add(Me.lstboxNotesNumbers)
        Me.Controls.Add(Me.lstboxNotes)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.lblPreDefined)
        Me.Controls.Add(Me.lblItems)
        Me.Controls.Add(Me.lstboxPreDefined)
        Me.Controls.Add(Me.lblTemplate)
        Me.Controls.Add(Me.lblComments)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.txtTempComments)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmTempTest2"
        Me.Text = "frmTempTest2"
        CType(Me.picPicsLoaded, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstboxNotes As System.Windows.Forms.ListBox
    Friend WithEvents lblPreDefined As System.Windows.Forms.Label
    Friend WithEvents lblItems As System.Windows.Forms.Label
    Friend WithEvents lstboxPreDefined As System.Windows.Forms.ListBox
    Friend WithEvents lblTemplate As System.Windows.Forms.Label
    Friend WithEvents lblComments As System.Windows.Forms.Label
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents txtTempComments As System.Windows.Forms.TextBox
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lstboxNotesNumbers As System.Windows.Forms.ListBox
    Friend WithEvents lblClick As System.Windows.Forms.Label
    Friend WithEvents lblCondition As System.Windows.Forms.Label
    Friend WithEvents cboCondition As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents picPicsLoaded As System.Windows.Forms.PictureBox
    Friend WithEvents btnPictures As System.Windows.Forms.Button
End Class
