<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTempTest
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTempTest))
        Me.UiTab1 = New Janus.Windows.UI.Tab.UITab()
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.lblText = New System.Windows.Forms.Label()
        Me.lblPreDefined = New System.Windows.Forms.Label()
        Me.lblTemplate = New System.Windows.Forms.Label()
        Me.lblItems = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.lblComments = New System.Windows.Forms.Label()
        Me.lstboxItems = New System.Windows.Forms.CheckedListBox()
        Me.txtListBoxText = New System.Windows.Forms.TextBox()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage()
        Me.lstboxNotes = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lstboxPreDefined = New System.Windows.Forms.ListBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txtTempComments = New System.Windows.Forms.TextBox()
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage()
        Me.txtCaptionPic2 = New System.Windows.Forms.TextBox()
        Me.txtCaptionPic3 = New System.Windows.Forms.TextBox()
        Me.txtCaptionPic4 = New System.Windows.Forms.TextBox()
        Me.txtCaptionPic1 = New System.Windows.Forms.TextBox()
        Me.btnPic4 = New System.Windows.Forms.Button()
        Me.btnPic3 = New System.Windows.Forms.Button()
        Me.btnPic2 = New System.Windows.Forms.Button()
        Me.btnPic1 = New System.Windows.Forms.Button()
        Me.txtPic4 = New System.Windows.Forms.TextBox()
        Me.txtPic3 = New System.Windows.Forms.TextBox()
        Me.txtPic2 = New System.Windows.Forms.TextBox()
        Me.txtPic1 = New System.Windows.Forms.TextBox()
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.UiComboBox1 = New Janus.Windows.EditControls.UIComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab1.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        Me.UiTabPage2.SuspendLayout()
        Me.UiTabPage3.SuspendLayout()
        Me.UiTabPage4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiTab1
        '
        Me.UiTab1.BackColor = System.Drawing.Color.Transparent
        Me.UiTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab1.Location = New System.Drawing.Point(0, 0)
        Me.UiTab1.Name = "UiTab1"
        Me.UiTab1.Size = New System.Drawing.Size(1192, 595)
        Me.UiTab1.TabIndex = 1
        Me.UiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3, Me.UiTabPage4})
        Me.UiTab1.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.ListBox2)
        Me.UiTabPage1.Controls.Add(Me.lblText)
        Me.UiTabPage1.Controls.Add(Me.lblPreDefined)
        Me.UiTabPage1.Controls.Add(Me.lblTemplate)
        Me.UiTabPage1.Controls.Add(Me.lblItems)
        Me.UiTabPage1.Controls.Add(Me.CheckBox2)
        Me.UiTabPage1.Controls.Add(Me.lblComments)
        Me.UiTabPage1.Controls.Add(Me.lstboxItems)
        Me.UiTabPage1.Controls.Add(Me.txtListBoxText)
        Me.UiTabPage1.Controls.Add(Me.btnEdit)
        Me.UiTabPage1.Controls.Add(Me.btnAdd)
        Me.UiTabPage1.Controls.Add(Me.btnDelete)
        Me.UiTabPage1.Controls.Add(Me.txtComments)
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 24)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(1190, 570)
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.Text = "Report Template"
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 16
        Me.ListBox2.Location = New System.Drawing.Point(106, 125)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(522, 132)
        Me.ListBox2.TabIndex = 81
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Location = New System.Drawing.Point(103, 266)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(32, 16)
        Me.lblText.TabIndex = 80
        Me.lblText.Text = "Text"
        '
        'lblPreDefined
        '
        Me.lblPreDefined.AutoSize = True
        Me.lblPreDefined.BackColor = System.Drawing.Color.Transparent
        Me.lblPreDefined.Location = New System.Drawing.Point(23, 155)
        Me.lblPreDefined.Name = "lblPreDefined"
        Me.lblPreDefined.Size = New System.Drawing.Size(75, 16)
        Me.lblPreDefined.TabIndex = 79
        Me.lblPreDefined.Text = "Pre-Defined"
        '
        'lblTemplate
        '
        Me.lblTemplate.AutoSize = True
        Me.lblTemplate.BackColor = System.Drawing.Color.Transparent
        Me.lblTemplate.Location = New System.Drawing.Point(38, 48)
        Me.lblTemplate.Name = "lblTemplate"
        Me.lblTemplate.Size = New System.Drawing.Size(60, 16)
        Me.lblTemplate.TabIndex = 78
        Me.lblTemplate.Text = "Template"
        '
        'lblItems
        '
        Me.lblItems.AutoSize = True
        Me.lblItems.BackColor = System.Drawing.Color.Transparent
        Me.lblItems.Location = New System.Drawing.Point(58, 171)
        Me.lblItems.Name = "lblItems"
        Me.lblItems.Size = New System.Drawing.Size(40, 16)
        Me.lblItems.TabIndex = 77
        Me.lblItems.Text = "Items"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Location = New System.Drawing.Point(11, 16)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(126, 20)
        Me.CheckBox2.TabIndex = 76
        Me.CheckBox2.Text = "Include in report?"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'lblComments
        '
        Me.lblComments.AutoSize = True
        Me.lblComments.BackColor = System.Drawing.Color.Transparent
        Me.lblComments.Location = New System.Drawing.Point(27, 64)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.Size = New System.Drawing.Size(71, 16)
        Me.lblComments.TabIndex = 75
        Me.lblComments.Text = "Comments"
        '
        'lstboxItems
        '
        Me.lstboxItems.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxItems.FormattingEnabled = True
        Me.lstboxItems.HorizontalScrollbar = True
        Me.lstboxItems.Location = New System.Drawing.Point(104, 324)
        Me.lstboxItems.Name = "lstboxItems"
        Me.lstboxItems.Size = New System.Drawing.Size(524, 132)
        Me.lstboxItems.TabIndex = 1
        '
        'txtListBoxText
        '
        Me.txtListBoxText.Location = New System.Drawing.Point(139, 263)
        Me.txtListBoxText.MaxLength = 1024
        Me.txtListBoxText.Name = "txtListBoxText"
        Me.txtListBoxText.Size = New System.Drawing.Size(489, 22)
        Me.txtListBoxText.TabIndex = 2
        '
        'btnEdit
        '
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.Location = New System.Drawing.Point(342, 291)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(80, 27)
        Me.btnEdit.TabIndex = 4
        Me.btnEdit.Text = " &Edit"
        Me.btnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.Location = New System.Drawing.Point(256, 291)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 27)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = " &Add"
        Me.btnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.Location = New System.Drawing.Point(428, 291)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 27)
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.Text = " &Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(104, 45)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(524, 74)
        Me.txtComments.TabIndex = 0
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.lstboxNotes)
        Me.UiTabPage2.Controls.Add(Me.Label2)
        Me.UiTabPage2.Controls.Add(Me.Label4)
        Me.UiTabPage2.Controls.Add(Me.lstboxPreDefined)
        Me.UiTabPage2.Controls.Add(Me.Label10)
        Me.UiTabPage2.Controls.Add(Me.Label11)
        Me.UiTabPage2.Controls.Add(Me.Label9)
        Me.UiTabPage2.Controls.Add(Me.CheckBox1)
        Me.UiTabPage2.Controls.Add(Me.txtTempComments)
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 24)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(1190, 570)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "Inspection Report"
        '
        'lstboxNotes
        '
        Me.lstboxNotes.FormattingEnabled = True
        Me.lstboxNotes.ItemHeight = 16
        Me.lstboxNotes.Location = New System.Drawing.Point(130, 126)
        Me.lstboxNotes.Name = "lstboxNotes"
        Me.lstboxNotes.Size = New System.Drawing.Size(458, 404)
        Me.lstboxNotes.TabIndex = 118
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(594, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 16)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "Pre-Defined"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(629, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = "Items"
        '
        'lstboxPreDefined
        '
        Me.lstboxPreDefined.FormattingEnabled = True
        Me.lstboxPreDefined.ItemHeight = 16
        Me.lstboxPreDefined.Location = New System.Drawing.Point(675, 46)
        Me.lstboxPreDefined.Name = "lstboxPreDefined"
        Me.lstboxPreDefined.Size = New System.Drawing.Size(419, 484)
        Me.lstboxPreDefined.TabIndex = 115
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(64, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 16)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "Template"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(53, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 16)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "Comments"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(82, 129)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 16)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Notes"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(11, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(126, 20)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Include in report?"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'txtTempComments
        '
        Me.txtTempComments.Location = New System.Drawing.Point(130, 46)
        Me.txtTempComments.Multiline = True
        Me.txtTempComments.Name = "txtTempComments"
        Me.txtTempComments.Size = New System.Drawing.Size(458, 74)
        Me.txtTempComments.TabIndex = 2
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.txtCaptionPic2)
        Me.UiTabPage3.Controls.Add(Me.txtCaptionPic3)
        Me.UiTabPage3.Controls.Add(Me.txtCaptionPic4)
        Me.UiTabPage3.Controls.Add(Me.txtCaptionPic1)
        Me.UiTabPage3.Controls.Add(Me.btnPic4)
        Me.UiTabPage3.Controls.Add(Me.btnPic3)
        Me.UiTabPage3.Controls.Add(Me.btnPic2)
        Me.UiTabPage3.Controls.Add(Me.btnPic1)
        Me.UiTabPage3.Controls.Add(Me.txtPic4)
        Me.UiTabPage3.Controls.Add(Me.txtPic3)
        Me.UiTabPage3.Controls.Add(Me.txtPic2)
        Me.UiTabPage3.Controls.Add(Me.txtPic1)
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 24)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(1190, 570)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "Pictures"
        '
        'txtCaptionPic2
        '
        Me.txtCaptionPic2.Location = New System.Drawing.Point(24, 140)
        Me.txtCaptionPic2.MaxLength = 255
        Me.txtCaptionPic2.Multiline = True
        Me.txtCaptionPic2.Name = "txtCaptionPic2"
        Me.txtCaptionPic2.Size = New System.Drawing.Size(524, 52)
        Me.txtCaptionPic2.TabIndex = 5
        Me.txtCaptionPic2.Text = "Picture 2 Caption"
        '
        'txtCaptionPic3
        '
        Me.txtCaptionPic3.Location = New System.Drawing.Point(24, 226)
        Me.txtCaptionPic3.MaxLength = 255
        Me.txtCaptionPic3.Multiline = True
        Me.txtCaptionPic3.Name = "txtCaptionPic3"
        Me.txtCaptionPic3.Size = New System.Drawing.Size(524, 53)
        Me.txtCaptionPic3.TabIndex = 8
        Me.txtCaptionPic3.Text = "Picture 3 Caption"
        '
        'txtCaptionPic4
        '
        Me.txtCaptionPic4.Location = New System.Drawing.Point(24, 314)
        Me.txtCaptionPic4.MaxLength = 255
        Me.txtCaptionPic4.Multiline = True
        Me.txtCaptionPic4.Name = "txtCaptionPic4"
        Me.txtCaptionPic4.Size = New System.Drawing.Size(524, 53)
        Me.txtCaptionPic4.TabIndex = 11
        Me.txtCaptionPic4.Text = "Picture 4 Caption"
        '
        'txtCaptionPic1
        '
        Me.txtCaptionPic1.Location = New System.Drawing.Point(24, 53)
        Me.txtCaptionPic1.MaxLength = 255
        Me.txtCaptionPic1.Multiline = True
        Me.txtCaptionPic1.Name = "txtCaptionPic1"
        Me.txtCaptionPic1.Size = New System.Drawing.Size(524, 53)
        Me.txtCaptionPic1.TabIndex = 2
        Me.txtCaptionPic1.Text = "Picture 1 Caption"
        '
        'btnPic4
        '
        Me.btnPic4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPic4.Image = CType(resources.GetObject("btnPic4.Image"), System.Drawing.Image)
        Me.btnPic4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPic4.Location = New System.Drawing.Point(464, 285)
        Me.btnPic4.Name = "btnPic4"
        Me.btnPic4.Size = New System.Drawing.Size(84, 24)
        Me.btnPic4.TabIndex = 10
        Me.btnPic4.Text = " &Browse"
        Me.btnPic4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPic4.UseVisualStyleBackColor = True
        '
        'btnPic3
        '
        Me.btnPic3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPic3.Image = CType(resources.GetObject("btnPic3.Image"), System.Drawing.Image)
        Me.btnPic3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPic3.Location = New System.Drawing.Point(464, 197)
        Me.btnPic3.Name = "btnPic3"
        Me.btnPic3.Size = New System.Drawing.Size(84, 24)
        Me.btnPic3.TabIndex = 7
        Me.btnPic3.Text = " &Browse"
        Me.btnPic3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPic3.UseVisualStyleBackColor = True
        '
        'btnPic2
        '
        Me.btnPic2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPic2.Image = CType(resources.GetObject("btnPic2.Image"), System.Drawing.Image)
        Me.btnPic2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPic2.Location = New System.Drawing.Point(464, 111)
        Me.btnPic2.Name = "btnPic2"
        Me.btnPic2.Size = New System.Drawing.Size(84, 24)
        Me.btnPic2.TabIndex = 4
        Me.btnPic2.Text = " &Browse"
        Me.btnPic2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPic2.UseVisualStyleBackColor = True
        '
        'btnPic1
        '
        Me.btnPic1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPic1.Image = CType(resources.GetObject("btnPic1.Image"), System.Drawing.Image)
        Me.btnPic1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPic1.Location = New System.Drawing.Point(464, 24)
        Me.btnPic1.Name = "btnPic1"
        Me.btnPic1.Size = New System.Drawing.Size(84, 24)
        Me.btnPic1.TabIndex = 1
        Me.btnPic1.Text = " &Browse"
        Me.btnPic1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPic1.UseVisualStyleBackColor = True
        '
        'txtPic4
        '
        Me.txtPic4.Location = New System.Drawing.Point(24, 286)
        Me.txtPic4.MaxLength = 1024
        Me.txtPic4.Name = "txtPic4"
        Me.txtPic4.Size = New System.Drawing.Size(434, 22)
        Me.txtPic4.TabIndex = 9
        '
        'txtPic3
        '
        Me.txtPic3.Location = New System.Drawing.Point(24, 198)
        Me.txtPic3.MaxLength = 1024
        Me.txtPic3.Name = "txtPic3"
        Me.txtPic3.Size = New System.Drawing.Size(434, 22)
        Me.txtPic3.TabIndex = 6
        '
        'txtPic2
        '
        Me.txtPic2.Location = New System.Drawing.Point(24, 112)
        Me.txtPic2.MaxLength = 1024
        Me.txtPic2.Name = "txtPic2"
        Me.txtPic2.Size = New System.Drawing.Size(434, 22)
        Me.txtPic2.TabIndex = 3
        '
        'txtPic1
        '
        Me.txtPic1.Location = New System.Drawing.Point(24, 25)
        Me.txtPic1.MaxLength = 1024
        Me.txtPic1.Name = "txtPic1"
        Me.txtPic1.Size = New System.Drawing.Size(434, 22)
        Me.txtPic1.TabIndex = 0
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.Label5)
        Me.UiTabPage4.Controls.Add(Me.TextBox1)
        Me.UiTabPage4.Controls.Add(Me.PictureBox1)
        Me.UiTabPage4.Controls.Add(Me.Label6)
        Me.UiTabPage4.Controls.Add(Me.Button1)
        Me.UiTabPage4.Controls.Add(Me.Label7)
        Me.UiTabPage4.Controls.Add(Me.Label12)
        Me.UiTabPage4.Controls.Add(Me.Label13)
        Me.UiTabPage4.Controls.Add(Me.Label14)
        Me.UiTabPage4.Controls.Add(Me.TextBox2)
        Me.UiTabPage4.Controls.Add(Me.Label15)
        Me.UiTabPage4.Controls.Add(Me.CheckedListBox1)
        Me.UiTabPage4.Controls.Add(Me.UiComboBox1)
        Me.UiTabPage4.Controls.Add(Me.Label16)
        Me.UiTabPage4.Controls.Add(Me.CheckBox3)
        Me.UiTabPage4.Controls.Add(Me.TextBox3)
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 24)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(1190, 570)
        Me.UiTabPage4.TabStop = True
        Me.UiTabPage4.Text = "New Tab"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(88, 156)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 16)
        Me.Label5.TabIndex = 130
        Me.Label5.Text = "Type"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(129, 153)
        Me.TextBox1.MaxLength = 255
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(524, 22)
        Me.TextBox1.TabIndex = 129
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(546, 48)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.TabIndex = 128
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(48, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 16)
        Me.Label6.TabIndex = 127
        Me.Label6.Text = "Pre-Defined"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(569, 44)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 24)
        Me.Button1.TabIndex = 126
        Me.Button1.Text = " &Pictures"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(63, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 16)
        Me.Label7.TabIndex = 125
        Me.Label7.Text = "Template"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(52, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 16)
        Me.Label12.TabIndex = 124
        Me.Label12.Text = "Comments"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(58, 313)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 16)
        Me.Label13.TabIndex = 123
        Me.Label13.Text = "Additional"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(81, 329)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 16)
        Me.Label14.TabIndex = 122
        Me.Label14.Text = "Notes"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(129, 310)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(524, 199)
        Me.TextBox2.TabIndex = 119
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(52, 200)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 16)
        Me.Label15.TabIndex = 121
        Me.Label15.Text = "Comments"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(129, 181)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(524, 123)
        Me.CheckedListBox1.TabIndex = 118
        '
        'UiComboBox1
        '
        Me.UiComboBox1.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.UiComboBox1.Location = New System.Drawing.Point(129, 45)
        Me.UiComboBox1.Name = "UiComboBox1"
        Me.UiComboBox1.Size = New System.Drawing.Size(159, 22)
        Me.UiComboBox1.TabIndex = 116
        Me.UiComboBox1.Text = "UiComboBox1"
        Me.UiComboBox1.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(61, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 16)
        Me.Label16.TabIndex = 120
        Me.Label16.Text = "Condition"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.Location = New System.Drawing.Point(11, 16)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(126, 20)
        Me.CheckBox3.TabIndex = 115
        Me.CheckBox3.Text = "Include in report?"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(129, 73)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(524, 74)
        Me.TextBox3.TabIndex = 117
        '
        'frmTempTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1192, 595)
        Me.Controls.Add(Me.UiTab1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmTempTest"
        Me.Text = "frmTempTest"
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab1.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        Me.UiTabPage3.ResumeLayout(False)
        Me.UiTabPage3.PerformLayout()
        Me.UiTabPage4.ResumeLayout(False)
        Me.UiTabPage4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiTab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents txtListBoxText As System.Windows.Forms.TextBox
    Friend WithEvents lstboxItems As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblComments As System.Windows.Forms.Label
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtTempComments As System.Windows.Forms.TextBox
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtCaptionPic2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCaptionPic3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCaptionPic4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCaptionPic1 As System.Windows.Forms.TextBox
    Friend WithEvents btnPic4 As System.Windows.Forms.Button
    Friend WithEvents btnPic3 As System.Windows.Forms.Button
    Friend WithEvents btnPic2 As System.Windows.Forms.Button
    Friend WithEvents btnPic1 As System.Windows.Forms.Button
    Friend WithEvents txtPic4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPic3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPic2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPic1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents lblPreDefined As System.Windows.Forms.Label
    Friend WithEvents lblTemplate As System.Windows.Forms.Label
    Friend WithEvents lblItems As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lstboxPreDefined As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents UiComboBox1 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents lstboxNotes As System.Windows.Forms.ListBox
End Class
