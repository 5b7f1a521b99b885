<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInspectionPictures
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInspectionPictures))
        Me.txtCaptionPic2 = New System.Windows.Forms.TextBox()
        Me.txtCaptionPic3 = New System.Windows.Forms.TextBox()
        Me.txtCaptionPic4 = New System.Windows.Forms.TextBox()
        Me.txtCaptionPic1 = New System.Windows.Forms.TextBox()
        Me.btnBrowsePic4 = New System.Windows.Forms.Button()
        Me.btnBrowsePic3 = New System.Windows.Forms.Button()
        Me.btnBrowsePic2 = New System.Windows.Forms.Button()
        Me.btnBrowsePic1 = New System.Windows.Forms.Button()
        Me.txtPic4 = New System.Windows.Forms.TextBox()
        Me.txtPic3 = New System.Windows.Forms.TextBox()
        Me.txtPic2 = New System.Windows.Forms.TextBox()
        Me.txtPic1 = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblPictures = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnClear1 = New System.Windows.Forms.Button()
        Me.btnClear4 = New System.Windows.Forms.Button()
        Me.btnClear3 = New System.Windows.Forms.Button()
        Me.btnClear2 = New System.Windows.Forms.Button()
        Me.btnClear5 = New System.Windows.Forms.Button()
        Me.txtCaptionPic5 = New System.Windows.Forms.TextBox()
        Me.btnBrowsePic5 = New System.Windows.Forms.Button()
        Me.txtPic5 = New System.Windows.Forms.TextBox()
        Me.btnShowPic1 = New System.Windows.Forms.Button()
        Me.btnShowPic5 = New System.Windows.Forms.Button()
        Me.btnShowPic4 = New System.Windows.Forms.Button()
        Me.btnShowPic3 = New System.Windows.Forms.Button()
        Me.btnShowPic2 = New System.Windows.Forms.Button()
        Me.picPreview1 = New System.Windows.Forms.PictureBox()
        Me.lblPicPreview1 = New System.Windows.Forms.Label()
        Me.picBack = New System.Windows.Forms.PictureBox()
        Me.picForward = New System.Windows.Forms.PictureBox()
        Me.UiTab1 = New Janus.Windows.UI.Tab.UITab()
        Me.tabPictureTab1 = New Janus.Windows.UI.Tab.UITabPage()
        Me.lblFive = New System.Windows.Forms.Label()
        Me.lblFour = New System.Windows.Forms.Label()
        Me.lblThree = New System.Windows.Forms.Label()
        Me.lblTwo = New System.Windows.Forms.Label()
        Me.lblOne = New System.Windows.Forms.Label()
        Me.tabPictureTab2 = New Janus.Windows.UI.Tab.UITabPage()
        Me.txtPic6 = New System.Windows.Forms.TextBox()
        Me.txtPic7 = New System.Windows.Forms.TextBox()
        Me.txtPic8 = New System.Windows.Forms.TextBox()
        Me.lblPicPreview2 = New System.Windows.Forms.Label()
        Me.txtPic9 = New System.Windows.Forms.TextBox()
        Me.picPreview2 = New System.Windows.Forms.PictureBox()
        Me.btnBrowsePic6 = New System.Windows.Forms.Button()
        Me.btnShowPic7 = New System.Windows.Forms.Button()
        Me.btnBrowsePic7 = New System.Windows.Forms.Button()
        Me.btnShowPic8 = New System.Windows.Forms.Button()
        Me.btnBrowsePic8 = New System.Windows.Forms.Button()
        Me.btnShowPic9 = New System.Windows.Forms.Button()
        Me.btnBrowsePic9 = New System.Windows.Forms.Button()
        Me.btnShowPic10 = New System.Windows.Forms.Button()
        Me.txtCaptionPic6 = New System.Windows.Forms.TextBox()
        Me.btnShowPic6 = New System.Windows.Forms.Button()
        Me.txtCaptionPic9 = New System.Windows.Forms.TextBox()
        Me.btnClear10 = New System.Windows.Forms.Button()
        Me.txtCaptionPic8 = New System.Windows.Forms.TextBox()
        Me.txtCaptionPic10 = New System.Windows.Forms.TextBox()
        Me.txtCaptionPic7 = New System.Windows.Forms.TextBox()
        Me.btnBrowsePic10 = New System.Windows.Forms.Button()
        Me.btnClear6 = New System.Windows.Forms.Button()
        Me.txtPic10 = New System.Windows.Forms.TextBox()
        Me.btnClear9 = New System.Windows.Forms.Button()
        Me.btnClear7 = New System.Windows.Forms.Button()
        Me.btnClear8 = New System.Windows.Forms.Button()
        Me.lblTen = New System.Windows.Forms.Label()
        Me.lblNine = New System.Windows.Forms.Label()
        Me.lblEight = New System.Windows.Forms.Label()
        Me.lblSeven = New System.Windows.Forms.Label()
        Me.lblSix = New System.Windows.Forms.Label()
        CType(Me.picPreview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picForward, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab1.SuspendLayout()
        Me.tabPictureTab1.SuspendLayout()
        Me.tabPictureTab2.SuspendLayout()
        CType(Me.picPreview2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCaptionPic2
        '
        Me.txtCaptionPic2.Location = New System.Drawing.Point(49, 129)
        Me.txtCaptionPic2.MaxLength = 255
        Me.txtCaptionPic2.Multiline = True
        Me.txtCaptionPic2.Name = "txtCaptionPic2"
        Me.txtCaptionPic2.Size = New System.Drawing.Size(405, 52)
        Me.txtCaptionPic2.TabIndex = 5
        Me.txtCaptionPic2.Text = "Picture 2 Caption"
        '
        'txtCaptionPic3
        '
        Me.txtCaptionPic3.Location = New System.Drawing.Point(49, 215)
        Me.txtCaptionPic3.MaxLength = 255
        Me.txtCaptionPic3.Multiline = True
        Me.txtCaptionPic3.Name = "txtCaptionPic3"
        Me.txtCaptionPic3.Size = New System.Drawing.Size(405, 53)
        Me.txtCaptionPic3.TabIndex = 9
        Me.txtCaptionPic3.Text = "Picture 3 Caption"
        '
        'txtCaptionPic4
        '
        Me.txtCaptionPic4.Location = New System.Drawing.Point(49, 303)
        Me.txtCaptionPic4.MaxLength = 255
        Me.txtCaptionPic4.Multiline = True
        Me.txtCaptionPic4.Name = "txtCaptionPic4"
        Me.txtCaptionPic4.Size = New System.Drawing.Size(405, 53)
        Me.txtCaptionPic4.TabIndex = 13
        Me.txtCaptionPic4.Text = "Picture 4 Caption"
        '
        'txtCaptionPic1
        '
        Me.txtCaptionPic1.Location = New System.Drawing.Point(49, 42)
        Me.txtCaptionPic1.MaxLength = 255
        Me.txtCaptionPic1.Multiline = True
        Me.txtCaptionPic1.Name = "txtCaptionPic1"
        Me.txtCaptionPic1.Size = New System.Drawing.Size(405, 53)
        Me.txtCaptionPic1.TabIndex = 1
        Me.txtCaptionPic1.Text = "Picture 1 Caption"
        '
        'btnBrowsePic4
        '
        Me.btnBrowsePic4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowsePic4.Image = CType(resources.GetObject("btnBrowsePic4.Image"), System.Drawing.Image)
        Me.btnBrowsePic4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowsePic4.Location = New System.Drawing.Point(460, 274)
        Me.btnBrowsePic4.Name = "btnBrowsePic4"
        Me.btnBrowsePic4.Size = New System.Drawing.Size(84, 24)
        Me.btnBrowsePic4.TabIndex = 14
        Me.btnBrowsePic4.Text = " &Browse"
        Me.btnBrowsePic4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowsePic4.UseVisualStyleBackColor = True
        '
        'btnBrowsePic3
        '
        Me.btnBrowsePic3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowsePic3.Image = CType(resources.GetObject("btnBrowsePic3.Image"), System.Drawing.Image)
        Me.btnBrowsePic3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowsePic3.Location = New System.Drawing.Point(460, 186)
        Me.btnBrowsePic3.Name = "btnBrowsePic3"
        Me.btnBrowsePic3.Size = New System.Drawing.Size(84, 24)
        Me.btnBrowsePic3.TabIndex = 10
        Me.btnBrowsePic3.Text = " &Browse"
        Me.btnBrowsePic3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowsePic3.UseVisualStyleBackColor = True
        '
        'btnBrowsePic2
        '
        Me.btnBrowsePic2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowsePic2.Image = CType(resources.GetObject("btnBrowsePic2.Image"), System.Drawing.Image)
        Me.btnBrowsePic2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowsePic2.Location = New System.Drawing.Point(460, 100)
        Me.btnBrowsePic2.Name = "btnBrowsePic2"
        Me.btnBrowsePic2.Size = New System.Drawing.Size(84, 24)
        Me.btnBrowsePic2.TabIndex = 6
        Me.btnBrowsePic2.Text = " &Browse"
        Me.btnBrowsePic2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowsePic2.UseVisualStyleBackColor = True
        '
        'btnBrowsePic1
        '
        Me.btnBrowsePic1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowsePic1.Image = CType(resources.GetObject("btnBrowsePic1.Image"), System.Drawing.Image)
        Me.btnBrowsePic1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowsePic1.Location = New System.Drawing.Point(460, 13)
        Me.btnBrowsePic1.Name = "btnBrowsePic1"
        Me.btnBrowsePic1.Size = New System.Drawing.Size(84, 24)
        Me.btnBrowsePic1.TabIndex = 2
        Me.btnBrowsePic1.Text = " &Browse"
        Me.btnBrowsePic1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowsePic1.UseVisualStyleBackColor = True
        '
        'txtPic4
        '
        Me.txtPic4.Location = New System.Drawing.Point(49, 275)
        Me.txtPic4.MaxLength = 1024
        Me.txtPic4.Name = "txtPic4"
        Me.txtPic4.Size = New System.Drawing.Size(375, 22)
        Me.txtPic4.TabIndex = 12
        '
        'txtPic3
        '
        Me.txtPic3.Location = New System.Drawing.Point(49, 187)
        Me.txtPic3.MaxLength = 1024
        Me.txtPic3.Name = "txtPic3"
        Me.txtPic3.Size = New System.Drawing.Size(375, 22)
        Me.txtPic3.TabIndex = 8
        '
        'txtPic2
        '
        Me.txtPic2.Location = New System.Drawing.Point(49, 101)
        Me.txtPic2.MaxLength = 1024
        Me.txtPic2.Name = "txtPic2"
        Me.txtPic2.Size = New System.Drawing.Size(375, 22)
        Me.txtPic2.TabIndex = 4
        '
        'txtPic1
        '
        Me.txtPic1.Location = New System.Drawing.Point(49, 14)
        Me.txtPic1.MaxLength = 1024
        Me.txtPic1.Name = "txtPic1"
        Me.txtPic1.Size = New System.Drawing.Size(375, 22)
        Me.txtPic1.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.Location = New System.Drawing.Point(802, 538)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 27)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = " Ca&ncel"
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(712, 538)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(84, 27)
        Me.btnSave.TabIndex = 20
        Me.btnSave.Text = "  &Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblPictures
        '
        Me.lblPictures.AutoSize = True
        Me.lblPictures.BackColor = System.Drawing.Color.Transparent
        Me.lblPictures.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPictures.Location = New System.Drawing.Point(88, 22)
        Me.lblPictures.Name = "lblPictures"
        Me.lblPictures.Size = New System.Drawing.Size(165, 19)
        Me.lblPictures.TabIndex = 157
        Me.lblPictures.Text = "Pictures (1-5 or 6-10)"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnClear1
        '
        Me.btnClear1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear1.Image = CType(resources.GetObject("btnClear1.Image"), System.Drawing.Image)
        Me.btnClear1.Location = New System.Drawing.Point(461, 43)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(84, 24)
        Me.btnClear1.TabIndex = 3
        Me.btnClear1.Text = "C&lear"
        Me.btnClear1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClear1.UseVisualStyleBackColor = True
        '
        'btnClear4
        '
        Me.btnClear4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear4.Image = CType(resources.GetObject("btnClear4.Image"), System.Drawing.Image)
        Me.btnClear4.Location = New System.Drawing.Point(461, 304)
        Me.btnClear4.Name = "btnClear4"
        Me.btnClear4.Size = New System.Drawing.Size(84, 24)
        Me.btnClear4.TabIndex = 15
        Me.btnClear4.Text = "C&lear"
        Me.btnClear4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClear4.UseVisualStyleBackColor = True
        '
        'btnClear3
        '
        Me.btnClear3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear3.Image = CType(resources.GetObject("btnClear3.Image"), System.Drawing.Image)
        Me.btnClear3.Location = New System.Drawing.Point(460, 216)
        Me.btnClear3.Name = "btnClear3"
        Me.btnClear3.Size = New System.Drawing.Size(84, 24)
        Me.btnClear3.TabIndex = 11
        Me.btnClear3.Text = "C&lear"
        Me.btnClear3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClear3.UseVisualStyleBackColor = True
        '
        'btnClear2
        '
        Me.btnClear2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear2.Image = CType(resources.GetObject("btnClear2.Image"), System.Drawing.Image)
        Me.btnClear2.Location = New System.Drawing.Point(460, 130)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(84, 24)
        Me.btnClear2.TabIndex = 7
        Me.btnClear2.Text = "C&lear"
        Me.btnClear2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClear2.UseVisualStyleBackColor = True
        '
        'btnClear5
        '
        Me.btnClear5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear5.Image = CType(resources.GetObject("btnClear5.Image"), System.Drawing.Image)
        Me.btnClear5.Location = New System.Drawing.Point(461, 391)
        Me.btnClear5.Name = "btnClear5"
        Me.btnClear5.Size = New System.Drawing.Size(84, 24)
        Me.btnClear5.TabIndex = 19
        Me.btnClear5.Text = "C&lear"
        Me.btnClear5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClear5.UseVisualStyleBackColor = True
        '
        'txtCaptionPic5
        '
        Me.txtCaptionPic5.Location = New System.Drawing.Point(49, 390)
        Me.txtCaptionPic5.MaxLength = 255
        Me.txtCaptionPic5.Multiline = True
        Me.txtCaptionPic5.Name = "txtCaptionPic5"
        Me.txtCaptionPic5.Size = New System.Drawing.Size(405, 53)
        Me.txtCaptionPic5.TabIndex = 17
        Me.txtCaptionPic5.Text = "Picture 5 Caption"
        '
        'btnBrowsePic5
        '
        Me.btnBrowsePic5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowsePic5.Image = CType(resources.GetObject("btnBrowsePic5.Image"), System.Drawing.Image)
        Me.btnBrowsePic5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowsePic5.Location = New System.Drawing.Point(460, 361)
        Me.btnBrowsePic5.Name = "btnBrowsePic5"
        Me.btnBrowsePic5.Size = New System.Drawing.Size(84, 24)
        Me.btnBrowsePic5.TabIndex = 18
        Me.btnBrowsePic5.Text = " &Browse"
        Me.btnBrowsePic5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowsePic5.UseVisualStyleBackColor = True
        '
        'txtPic5
        '
        Me.txtPic5.Location = New System.Drawing.Point(49, 362)
        Me.txtPic5.MaxLength = 1024
        Me.txtPic5.Name = "txtPic5"
        Me.txtPic5.Size = New System.Drawing.Size(375, 22)
        Me.txtPic5.TabIndex = 16
        '
        'btnShowPic1
        '
        Me.btnShowPic1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPic1.Image = CType(resources.GetObject("btnShowPic1.Image"), System.Drawing.Image)
        Me.btnShowPic1.Location = New System.Drawing.Point(430, 13)
        Me.btnShowPic1.Name = "btnShowPic1"
        Me.btnShowPic1.Size = New System.Drawing.Size(24, 24)
        Me.btnShowPic1.TabIndex = 158
        Me.btnShowPic1.TabStop = False
        Me.btnShowPic1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShowPic1.UseVisualStyleBackColor = True
        '
        'btnShowPic5
        '
        Me.btnShowPic5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPic5.Image = CType(resources.GetObject("btnShowPic5.Image"), System.Drawing.Image)
        Me.btnShowPic5.Location = New System.Drawing.Point(430, 361)
        Me.btnShowPic5.Name = "btnShowPic5"
        Me.btnShowPic5.Size = New System.Drawing.Size(24, 24)
        Me.btnShowPic5.TabIndex = 159
        Me.btnShowPic5.TabStop = False
        Me.btnShowPic5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShowPic5.UseVisualStyleBackColor = True
        '
        'btnShowPic4
        '
        Me.btnShowPic4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPic4.Image = CType(resources.GetObject("btnShowPic4.Image"), System.Drawing.Image)
        Me.btnShowPic4.Location = New System.Drawing.Point(430, 274)
        Me.btnShowPic4.Name = "btnShowPic4"
        Me.btnShowPic4.Size = New System.Drawing.Size(24, 24)
        Me.btnShowPic4.TabIndex = 160
        Me.btnShowPic4.TabStop = False
        Me.btnShowPic4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShowPic4.UseVisualStyleBackColor = True
        '
        'btnShowPic3
        '
        Me.btnShowPic3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPic3.Image = CType(resources.GetObject("btnShowPic3.Image"), System.Drawing.Image)
        Me.btnShowPic3.Location = New System.Drawing.Point(430, 186)
        Me.btnShowPic3.Name = "btnShowPic3"
        Me.btnShowPic3.Size = New System.Drawing.Size(24, 24)
        Me.btnShowPic3.TabIndex = 161
        Me.btnShowPic3.TabStop = False
        Me.btnShowPic3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShowPic3.UseVisualStyleBackColor = True
        '
        'btnShowPic2
        '
        Me.btnShowPic2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPic2.Image = CType(resources.GetObject("btnShowPic2.Image"), System.Drawing.Image)
        Me.btnShowPic2.Location = New System.Drawing.Point(430, 100)
        Me.btnShowPic2.Name = "btnShowPic2"
        Me.btnShowPic2.Size = New System.Drawing.Size(24, 24)
        Me.btnShowPic2.TabIndex = 162
        Me.btnShowPic2.TabStop = False
        Me.btnShowPic2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShowPic2.UseVisualStyleBackColor = True
        '
        'picPreview1
        '
        Me.picPreview1.BackColor = System.Drawing.Color.Transparent
        Me.picPreview1.Location = New System.Drawing.Point(550, 13)
        Me.picPreview1.Name = "picPreview1"
        Me.picPreview1.Size = New System.Drawing.Size(310, 254)
        Me.picPreview1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPreview1.TabIndex = 163
        Me.picPreview1.TabStop = False
        '
        'lblPicPreview1
        '
        Me.lblPicPreview1.AutoSize = True
        Me.lblPicPreview1.BackColor = System.Drawing.Color.Transparent
        Me.lblPicPreview1.Location = New System.Drawing.Point(550, 270)
        Me.lblPicPreview1.Name = "lblPicPreview1"
        Me.lblPicPreview1.Size = New System.Drawing.Size(91, 16)
        Me.lblPicPreview1.TabIndex = 164
        Me.lblPicPreview1.Text = "lblPicPreview2"
        '
        'picBack
        '
        Me.picBack.Image = CType(resources.GetObject("picBack.Image"), System.Drawing.Image)
        Me.picBack.Location = New System.Drawing.Point(12, 9)
        Me.picBack.Name = "picBack"
        Me.picBack.Size = New System.Drawing.Size(32, 32)
        Me.picBack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picBack.TabIndex = 165
        Me.picBack.TabStop = False
        '
        'picForward
        '
        Me.picForward.Image = CType(resources.GetObject("picForward.Image"), System.Drawing.Image)
        Me.picForward.Location = New System.Drawing.Point(50, 9)
        Me.picForward.Name = "picForward"
        Me.picForward.Size = New System.Drawing.Size(32, 32)
        Me.picForward.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picForward.TabIndex = 166
        Me.picForward.TabStop = False
        '
        'UiTab1
        '
        Me.UiTab1.BackColor = System.Drawing.Color.Transparent
        Me.UiTab1.Location = New System.Drawing.Point(12, 47)
        Me.UiTab1.Name = "UiTab1"
        Me.UiTab1.Size = New System.Drawing.Size(874, 480)
        Me.UiTab1.TabIndex = 167
        Me.UiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.tabPictureTab1, Me.tabPictureTab2})
        Me.UiTab1.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.VisualStudio2005
        '
        'tabPictureTab1
        '
        Me.tabPictureTab1.Controls.Add(Me.lblFive)
        Me.tabPictureTab1.Controls.Add(Me.lblFour)
        Me.tabPictureTab1.Controls.Add(Me.lblThree)
        Me.tabPictureTab1.Controls.Add(Me.lblTwo)
        Me.tabPictureTab1.Controls.Add(Me.lblOne)
        Me.tabPictureTab1.Controls.Add(Me.txtPic1)
        Me.tabPictureTab1.Controls.Add(Me.txtPic2)
        Me.tabPictureTab1.Controls.Add(Me.txtPic3)
        Me.tabPictureTab1.Controls.Add(Me.lblPicPreview1)
        Me.tabPictureTab1.Controls.Add(Me.txtPic4)
        Me.tabPictureTab1.Controls.Add(Me.picPreview1)
        Me.tabPictureTab1.Controls.Add(Me.btnBrowsePic1)
        Me.tabPictureTab1.Controls.Add(Me.btnShowPic2)
        Me.tabPictureTab1.Controls.Add(Me.btnBrowsePic2)
        Me.tabPictureTab1.Controls.Add(Me.btnShowPic3)
        Me.tabPictureTab1.Controls.Add(Me.btnBrowsePic3)
        Me.tabPictureTab1.Controls.Add(Me.btnShowPic4)
        Me.tabPictureTab1.Controls.Add(Me.btnBrowsePic4)
        Me.tabPictureTab1.Controls.Add(Me.btnShowPic5)
        Me.tabPictureTab1.Controls.Add(Me.txtCaptionPic1)
        Me.tabPictureTab1.Controls.Add(Me.btnShowPic1)
        Me.tabPictureTab1.Controls.Add(Me.txtCaptionPic4)
        Me.tabPictureTab1.Controls.Add(Me.btnClear5)
        Me.tabPictureTab1.Controls.Add(Me.txtCaptionPic3)
        Me.tabPictureTab1.Controls.Add(Me.txtCaptionPic5)
        Me.tabPictureTab1.Controls.Add(Me.txtCaptionPic2)
        Me.tabPictureTab1.Controls.Add(Me.btnBrowsePic5)
        Me.tabPictureTab1.Controls.Add(Me.btnClear1)
        Me.tabPictureTab1.Controls.Add(Me.txtPic5)
        Me.tabPictureTab1.Controls.Add(Me.btnClear4)
        Me.tabPictureTab1.Controls.Add(Me.btnClear2)
        Me.tabPictureTab1.Controls.Add(Me.btnClear3)
        Me.tabPictureTab1.Location = New System.Drawing.Point(1, 24)
        Me.tabPictureTab1.Name = "tabPictureTab1"
        Me.tabPictureTab1.Size = New System.Drawing.Size(872, 455)
        Me.tabPictureTab1.TabStop = True
        Me.tabPictureTab1.Text = "Pic1"
        '
        'lblFive
        '
        Me.lblFive.AutoSize = True
        Me.lblFive.BackColor = System.Drawing.Color.Transparent
        Me.lblFive.Location = New System.Drawing.Point(24, 365)
        Me.lblFive.Name = "lblFive"
        Me.lblFive.Size = New System.Drawing.Size(19, 16)
        Me.lblFive.TabIndex = 169
        Me.lblFive.Text = "5."
        '
        'lblFour
        '
        Me.lblFour.AutoSize = True
        Me.lblFour.BackColor = System.Drawing.Color.Transparent
        Me.lblFour.Location = New System.Drawing.Point(24, 278)
        Me.lblFour.Name = "lblFour"
        Me.lblFour.Size = New System.Drawing.Size(19, 16)
        Me.lblFour.TabIndex = 168
        Me.lblFour.Text = "4."
        '
        'lblThree
        '
        Me.lblThree.AutoSize = True
        Me.lblThree.BackColor = System.Drawing.Color.Transparent
        Me.lblThree.Location = New System.Drawing.Point(24, 190)
        Me.lblThree.Name = "lblThree"
        Me.lblThree.Size = New System.Drawing.Size(19, 16)
        Me.lblThree.TabIndex = 167
        Me.lblThree.Text = "3."
        '
        'lblTwo
        '
        Me.lblTwo.AutoSize = True
        Me.lblTwo.BackColor = System.Drawing.Color.Transparent
        Me.lblTwo.Location = New System.Drawing.Point(24, 104)
        Me.lblTwo.Name = "lblTwo"
        Me.lblTwo.Size = New System.Drawing.Size(19, 16)
        Me.lblTwo.TabIndex = 166
        Me.lblTwo.Text = "2."
        '
        'lblOne
        '
        Me.lblOne.AutoSize = True
        Me.lblOne.BackColor = System.Drawing.Color.Transparent
        Me.lblOne.Location = New System.Drawing.Point(24, 17)
        Me.lblOne.Name = "lblOne"
        Me.lblOne.Size = New System.Drawing.Size(19, 16)
        Me.lblOne.TabIndex = 165
        Me.lblOne.Text = "1."
        '
        'tabPictureTab2
        '
        Me.tabPictureTab2.Controls.Add(Me.lblTen)
        Me.tabPictureTab2.Controls.Add(Me.lblNine)
        Me.tabPictureTab2.Controls.Add(Me.lblEight)
        Me.tabPictureTab2.Controls.Add(Me.lblSeven)
        Me.tabPictureTab2.Controls.Add(Me.lblSix)
        Me.tabPictureTab2.Controls.Add(Me.txtPic6)
        Me.tabPictureTab2.Controls.Add(Me.txtPic7)
        Me.tabPictureTab2.Controls.Add(Me.txtPic8)
        Me.tabPictureTab2.Controls.Add(Me.lblPicPreview2)
        Me.tabPictureTab2.Controls.Add(Me.txtPic9)
        Me.tabPictureTab2.Controls.Add(Me.picPreview2)
        Me.tabPictureTab2.Controls.Add(Me.btnBrowsePic6)
        Me.tabPictureTab2.Controls.Add(Me.btnShowPic7)
        Me.tabPictureTab2.Controls.Add(Me.btnBrowsePic7)
        Me.tabPictureTab2.Controls.Add(Me.btnShowPic8)
        Me.tabPictureTab2.Controls.Add(Me.btnBrowsePic8)
        Me.tabPictureTab2.Controls.Add(Me.btnShowPic9)
        Me.tabPictureTab2.Controls.Add(Me.btnBrowsePic9)
        Me.tabPictureTab2.Controls.Add(Me.btnShowPic10)
        Me.tabPictureTab2.Controls.Add(Me.txtCaptionPic6)
        Me.tabPictureTab2.Controls.Add(Me.btnShowPic6)
        Me.tabPictureTab2.Controls.Add(Me.txtCaptionPic9)
        Me.tabPictureTab2.Controls.Add(Me.btnClear10)
        Me.tabPictureTab2.Controls.Add(Me.txtCaptionPic8)
        Me.tabPictureTab2.Controls.Add(Me.txtCaptionPic10)
        Me.tabPictureTab2.Controls.Add(Me.txtCaptionPic7)
        Me.tabPictureTab2.Controls.Add(Me.btnBrowsePic10)
        Me.tabPictureTab2.Controls.Add(Me.btnClear6)
        Me.tabPictureTab2.Controls.Add(Me.txtPic10)
        Me.tabPictureTab2.Controls.Add(Me.btnClear9)
        Me.tabPictureTab2.Controls.Add(Me.btnClear7)
        Me.tabPictureTab2.Controls.Add(Me.btnClear8)
        Me.tabPictureTab2.Location = New System.Drawing.Point(1, 24)
        Me.tabPictureTab2.Name = "tabPictureTab2"
        Me.tabPictureTab2.Size = New System.Drawing.Size(872, 455)
        Me.tabPictureTab2.TabStop = True
        Me.tabPictureTab2.Text = "Pic2"
        '
        'txtPic6
        '
        Me.txtPic6.Location = New System.Drawing.Point(50, 14)
        Me.txtPic6.MaxLength = 1024
        Me.txtPic6.Name = "txtPic6"
        Me.txtPic6.Size = New System.Drawing.Size(374, 22)
        Me.txtPic6.TabIndex = 165
        '
        'txtPic7
        '
        Me.txtPic7.Location = New System.Drawing.Point(50, 101)
        Me.txtPic7.MaxLength = 1024
        Me.txtPic7.Name = "txtPic7"
        Me.txtPic7.Size = New System.Drawing.Size(374, 22)
        Me.txtPic7.TabIndex = 169
        '
        'txtPic8
        '
        Me.txtPic8.Location = New System.Drawing.Point(50, 187)
        Me.txtPic8.MaxLength = 1024
        Me.txtPic8.Name = "txtPic8"
        Me.txtPic8.Size = New System.Drawing.Size(374, 22)
        Me.txtPic8.TabIndex = 173
        '
        'lblPicPreview2
        '
        Me.lblPicPreview2.AutoSize = True
        Me.lblPicPreview2.BackColor = System.Drawing.Color.Transparent
        Me.lblPicPreview2.Location = New System.Drawing.Point(550, 270)
        Me.lblPicPreview2.Name = "lblPicPreview2"
        Me.lblPicPreview2.Size = New System.Drawing.Size(91, 16)
        Me.lblPicPreview2.TabIndex = 191
        Me.lblPicPreview2.Text = "lblPicPreview2"
        '
        'txtPic9
        '
        Me.txtPic9.Location = New System.Drawing.Point(50, 275)
        Me.txtPic9.MaxLength = 1024
        Me.txtPic9.Name = "txtPic9"
        Me.txtPic9.Size = New System.Drawing.Size(374, 22)
        Me.txtPic9.TabIndex = 177
        '
        'picPreview2
        '
        Me.picPreview2.BackColor = System.Drawing.Color.Transparent
        Me.picPreview2.Location = New System.Drawing.Point(550, 13)
        Me.picPreview2.Name = "picPreview2"
        Me.picPreview2.Size = New System.Drawing.Size(310, 254)
        Me.picPreview2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPreview2.TabIndex = 190
        Me.picPreview2.TabStop = False
        '
        'btnBrowsePic6
        '
        Me.btnBrowsePic6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowsePic6.Image = CType(resources.GetObject("btnBrowsePic6.Image"), System.Drawing.Image)
        Me.btnBrowsePic6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowsePic6.Location = New System.Drawing.Point(460, 13)
        Me.btnBrowsePic6.Name = "btnBrowsePic6"
        Me.btnBrowsePic6.Size = New System.Drawing.Size(84, 24)
        Me.btnBrowsePic6.TabIndex = 167
        Me.btnBrowsePic6.Text = " &Browse"
        Me.btnBrowsePic6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowsePic6.UseVisualStyleBackColor = True
        '
        'btnShowPic7
        '
        Me.btnShowPic7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPic7.Image = CType(resources.GetObject("btnShowPic7.Image"), System.Drawing.Image)
        Me.btnShowPic7.Location = New System.Drawing.Point(430, 100)
        Me.btnShowPic7.Name = "btnShowPic7"
        Me.btnShowPic7.Size = New System.Drawing.Size(24, 24)
        Me.btnShowPic7.TabIndex = 189
        Me.btnShowPic7.TabStop = False
        Me.btnShowPic7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShowPic7.UseVisualStyleBackColor = True
        '
        'btnBrowsePic7
        '
        Me.btnBrowsePic7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowsePic7.Image = CType(resources.GetObject("btnBrowsePic7.Image"), System.Drawing.Image)
        Me.btnBrowsePic7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowsePic7.Location = New System.Drawing.Point(460, 100)
        Me.btnBrowsePic7.Name = "btnBrowsePic7"
        Me.btnBrowsePic7.Size = New System.Drawing.Size(84, 24)
        Me.btnBrowsePic7.TabIndex = 171
        Me.btnBrowsePic7.Text = " &Browse"
        Me.btnBrowsePic7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowsePic7.UseVisualStyleBackColor = True
        '
        'btnShowPic8
        '
        Me.btnShowPic8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPic8.Image = CType(resources.GetObject("btnShowPic8.Image"), System.Drawing.Image)
        Me.btnShowPic8.Location = New System.Drawing.Point(430, 186)
        Me.btnShowPic8.Name = "btnShowPic8"
        Me.btnShowPic8.Size = New System.Drawing.Size(24, 24)
        Me.btnShowPic8.TabIndex = 188
        Me.btnShowPic8.TabStop = False
        Me.btnShowPic8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShowPic8.UseVisualStyleBackColor = True
        '
        'btnBrowsePic8
        '
        Me.btnBrowsePic8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowsePic8.Image = CType(resources.GetObject("btnBrowsePic8.Image"), System.Drawing.Image)
        Me.btnBrowsePic8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowsePic8.Location = New System.Drawing.Point(460, 186)
        Me.btnBrowsePic8.Name = "btnBrowsePic8"
        Me.btnBrowsePic8.Size = New System.Drawing.Size(84, 24)
        Me.btnBrowsePic8.TabIndex = 175
        Me.btnBrowsePic8.Text = " &Browse"
        Me.btnBrowsePic8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowsePic8.UseVisualStyleBackColor = True
        '
        'btnShowPic9
        '
        Me.btnShowPic9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPic9.Image = CType(resources.GetObject("btnShowPic9.Image"), System.Drawing.Image)
        Me.btnShowPic9.Location = New System.Drawing.Point(430, 274)
        Me.btnShowPic9.Name = "btnShowPic9"
        Me.btnShowPic9.Size = New System.Drawing.Size(24, 24)
        Me.btnShowPic9.TabIndex = 187
        Me.btnShowPic9.TabStop = False
        Me.btnShowPic9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShowPic9.UseVisualStyleBackColor = True
        '
        'btnBrowsePic9
        '
        Me.btnBrowsePic9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowsePic9.Image = CType(resources.GetObject("btnBrowsePic9.Image"), System.Drawing.Image)
        Me.btnBrowsePic9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowsePic9.Location = New System.Drawing.Point(460, 274)
        Me.btnBrowsePic9.Name = "btnBrowsePic9"
        Me.btnBrowsePic9.Size = New System.Drawing.Size(84, 24)
        Me.btnBrowsePic9.TabIndex = 179
        Me.btnBrowsePic9.Text = " &Browse"
        Me.btnBrowsePic9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowsePic9.UseVisualStyleBackColor = True
        '
        'btnShowPic10
        '
        Me.btnShowPic10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPic10.Image = CType(resources.GetObject("btnShowPic10.Image"), System.Drawing.Image)
        Me.btnShowPic10.Location = New System.Drawing.Point(430, 361)
        Me.btnShowPic10.Name = "btnShowPic10"
        Me.btnShowPic10.Size = New System.Drawing.Size(24, 24)
        Me.btnShowPic10.TabIndex = 186
        Me.btnShowPic10.TabStop = False
        Me.btnShowPic10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShowPic10.UseVisualStyleBackColor = True
        '
        'txtCaptionPic6
        '
        Me.txtCaptionPic6.Location = New System.Drawing.Point(50, 42)
        Me.txtCaptionPic6.MaxLength = 255
        Me.txtCaptionPic6.Multiline = True
        Me.txtCaptionPic6.Name = "txtCaptionPic6"
        Me.txtCaptionPic6.Size = New System.Drawing.Size(404, 53)
        Me.txtCaptionPic6.TabIndex = 166
        Me.txtCaptionPic6.Text = "Picture 6 Caption"
        '
        'btnShowPic6
        '
        Me.btnShowPic6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowPic6.Image = CType(resources.GetObject("btnShowPic6.Image"), System.Drawing.Image)
        Me.btnShowPic6.Location = New System.Drawing.Point(430, 13)
        Me.btnShowPic6.Name = "btnShowPic6"
        Me.btnShowPic6.Size = New System.Drawing.Size(24, 24)
        Me.btnShowPic6.TabIndex = 185
        Me.btnShowPic6.TabStop = False
        Me.btnShowPic6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnShowPic6.UseVisualStyleBackColor = True
        '
        'txtCaptionPic9
        '
        Me.txtCaptionPic9.Location = New System.Drawing.Point(50, 303)
        Me.txtCaptionPic9.MaxLength = 255
        Me.txtCaptionPic9.Multiline = True
        Me.txtCaptionPic9.Name = "txtCaptionPic9"
        Me.txtCaptionPic9.Size = New System.Drawing.Size(404, 53)
        Me.txtCaptionPic9.TabIndex = 178
        Me.txtCaptionPic9.Text = "Picture 9 Caption"
        '
        'btnClear10
        '
        Me.btnClear10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear10.Image = CType(resources.GetObject("btnClear10.Image"), System.Drawing.Image)
        Me.btnClear10.Location = New System.Drawing.Point(461, 391)
        Me.btnClear10.Name = "btnClear10"
        Me.btnClear10.Size = New System.Drawing.Size(84, 24)
        Me.btnClear10.TabIndex = 184
        Me.btnClear10.Text = "C&lear"
        Me.btnClear10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClear10.UseVisualStyleBackColor = True
        '
        'txtCaptionPic8
        '
        Me.txtCaptionPic8.Location = New System.Drawing.Point(50, 215)
        Me.txtCaptionPic8.MaxLength = 255
        Me.txtCaptionPic8.Multiline = True
        Me.txtCaptionPic8.Name = "txtCaptionPic8"
        Me.txtCaptionPic8.Size = New System.Drawing.Size(404, 53)
        Me.txtCaptionPic8.TabIndex = 174
        Me.txtCaptionPic8.Text = "Picture 8 Caption"
        '
        'txtCaptionPic10
        '
        Me.txtCaptionPic10.Location = New System.Drawing.Point(50, 390)
        Me.txtCaptionPic10.MaxLength = 255
        Me.txtCaptionPic10.Multiline = True
        Me.txtCaptionPic10.Name = "txtCaptionPic10"
        Me.txtCaptionPic10.Size = New System.Drawing.Size(404, 53)
        Me.txtCaptionPic10.TabIndex = 182
        Me.txtCaptionPic10.Text = "Picture 10 Caption"
        '
        'txtCaptionPic7
        '
        Me.txtCaptionPic7.Location = New System.Drawing.Point(50, 129)
        Me.txtCaptionPic7.MaxLength = 255
        Me.txtCaptionPic7.Multiline = True
        Me.txtCaptionPic7.Name = "txtCaptionPic7"
        Me.txtCaptionPic7.Size = New System.Drawing.Size(404, 52)
        Me.txtCaptionPic7.TabIndex = 170
        Me.txtCaptionPic7.Text = "Picture 7 Caption"
        '
        'btnBrowsePic10
        '
        Me.btnBrowsePic10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBrowsePic10.Image = CType(resources.GetObject("btnBrowsePic10.Image"), System.Drawing.Image)
        Me.btnBrowsePic10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBrowsePic10.Location = New System.Drawing.Point(460, 361)
        Me.btnBrowsePic10.Name = "btnBrowsePic10"
        Me.btnBrowsePic10.Size = New System.Drawing.Size(84, 24)
        Me.btnBrowsePic10.TabIndex = 183
        Me.btnBrowsePic10.Text = " &Browse"
        Me.btnBrowsePic10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowsePic10.UseVisualStyleBackColor = True
        '
        'btnClear6
        '
        Me.btnClear6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear6.Image = CType(resources.GetObject("btnClear6.Image"), System.Drawing.Image)
        Me.btnClear6.Location = New System.Drawing.Point(461, 43)
        Me.btnClear6.Name = "btnClear6"
        Me.btnClear6.Size = New System.Drawing.Size(84, 24)
        Me.btnClear6.TabIndex = 168
        Me.btnClear6.Text = "C&lear"
        Me.btnClear6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClear6.UseVisualStyleBackColor = True
        '
        'txtPic10
        '
        Me.txtPic10.Location = New System.Drawing.Point(50, 362)
        Me.txtPic10.MaxLength = 1024
        Me.txtPic10.Name = "txtPic10"
        Me.txtPic10.Size = New System.Drawing.Size(374, 22)
        Me.txtPic10.TabIndex = 181
        '
        'btnClear9
        '
        Me.btnClear9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear9.Image = CType(resources.GetObject("btnClear9.Image"), System.Drawing.Image)
        Me.btnClear9.Location = New System.Drawing.Point(461, 304)
        Me.btnClear9.Name = "btnClear9"
        Me.btnClear9.Size = New System.Drawing.Size(84, 24)
        Me.btnClear9.TabIndex = 180
        Me.btnClear9.Text = "C&lear"
        Me.btnClear9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClear9.UseVisualStyleBackColor = True
        '
        'btnClear7
        '
        Me.btnClear7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear7.Image = CType(resources.GetObject("btnClear7.Image"), System.Drawing.Image)
        Me.btnClear7.Location = New System.Drawing.Point(460, 130)
        Me.btnClear7.Name = "btnClear7"
        Me.btnClear7.Size = New System.Drawing.Size(84, 24)
        Me.btnClear7.TabIndex = 172
        Me.btnClear7.Text = "C&lear"
        Me.btnClear7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClear7.UseVisualStyleBackColor = True
        '
        'btnClear8
        '
        Me.btnClear8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear8.Image = CType(resources.GetObject("btnClear8.Image"), System.Drawing.Image)
        Me.btnClear8.Location = New System.Drawing.Point(460, 216)
        Me.btnClear8.Name = "btnClear8"
        Me.btnClear8.Size = New System.Drawing.Size(84, 24)
        Me.btnClear8.TabIndex = 176
        Me.btnClear8.Text = "C&lear"
        Me.btnClear8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClear8.UseVisualStyleBackColor = True
        '
        'lblTen
        '
        Me.lblTen.AutoSize = True
        Me.lblTen.BackColor = System.Drawing.Color.Transparent
        Me.lblTen.Location = New System.Drawing.Point(18, 365)
        Me.lblTen.Name = "lblTen"
        Me.lblTen.Size = New System.Drawing.Size(26, 16)
        Me.lblTen.TabIndex = 196
        Me.lblTen.Text = "10."
        '
        'lblNine
        '
        Me.lblNine.AutoSize = True
        Me.lblNine.BackColor = System.Drawing.Color.Transparent
        Me.lblNine.Location = New System.Drawing.Point(25, 278)
        Me.lblNine.Name = "lblNine"
        Me.lblNine.Size = New System.Drawing.Size(19, 16)
        Me.lblNine.TabIndex = 195
        Me.lblNine.Text = "9."
        '
        'lblEight
        '
        Me.lblEight.AutoSize = True
        Me.lblEight.BackColor = System.Drawing.Color.Transparent
        Me.lblEight.Location = New System.Drawing.Point(25, 190)
        Me.lblEight.Name = "lblEight"
        Me.lblEight.Size = New System.Drawing.Size(19, 16)
        Me.lblEight.TabIndex = 194
        Me.lblEight.Text = "8."
        '
        'lblSeven
        '
        Me.lblSeven.AutoSize = True
        Me.lblSeven.BackColor = System.Drawing.Color.Transparent
        Me.lblSeven.Location = New System.Drawing.Point(25, 104)
        Me.lblSeven.Name = "lblSeven"
        Me.lblSeven.Size = New System.Drawing.Size(19, 16)
        Me.lblSeven.TabIndex = 193
        Me.lblSeven.Text = "7."
        '
        'lblSix
        '
        Me.lblSix.AutoSize = True
        Me.lblSix.BackColor = System.Drawing.Color.Transparent
        Me.lblSix.Location = New System.Drawing.Point(25, 17)
        Me.lblSix.Name = "lblSix"
        Me.lblSix.Size = New System.Drawing.Size(19, 16)
        Me.lblSix.TabIndex = 192
        Me.lblSix.Text = "6."
        '
        'frmInspectionPictures
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 577)
        Me.Controls.Add(Me.UiTab1)
        Me.Controls.Add(Me.picForward)
        Me.Controls.Add(Me.picBack)
        Me.Controls.Add(Me.lblPictures)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInspectionPictures"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inspection Pictures"
        CType(Me.picPreview1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picForward, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab1.ResumeLayout(False)
        Me.tabPictureTab1.ResumeLayout(False)
        Me.tabPictureTab1.PerformLayout()
        Me.tabPictureTab2.ResumeLayout(False)
        Me.tabPictureTab2.PerformLayout()
        CType(Me.picPreview2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtCaptionPic2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCaptionPic3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCaptionPic4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCaptionPic1 As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowsePic4 As System.Windows.Forms.Button
    Friend WithEvents btnBrowsePic3 As System.Windows.Forms.Button
    Friend WithEvents btnBrowsePic2 As System.Windows.Forms.Button
    Friend WithEvents btnBrowsePic1 As System.Windows.Forms.Button
    Friend WithEvents txtPic4 As System.Windows.Forms.TextBox
    Friend WithEvents txtPic3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPic2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPic1 As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblPictures As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnClear1 As System.Windows.Forms.Button
    Friend WithEvents btnClear4 As System.Windows.Forms.Button
    Friend WithEvents btnClear3 As System.Windows.Forms.Button
    Friend WithEvents btnClear2 As System.Windows.Forms.Button
    Friend WithEvents btnClear5 As System.Windows.Forms.Button
    Friend WithEvents txtCaptionPic5 As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowsePic5 As System.Windows.Forms.Button
    Friend WithEvents txtPic5 As System.Windows.Forms.TextBox
    Friend WithEvents btnShowPic1 As System.Windows.Forms.Button
    Friend WithEvents btnShowPic5 As System.Windows.Forms.Button
    Friend WithEvents btnShowPic4 As System.Windows.Forms.Button
    Friend WithEvents btnShowPic3 As System.Windows.Forms.Button
    Friend WithEvents btnShowPic2 As System.Windows.Forms.Button
    Friend WithEvents picPreview1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPicPreview1 As System.Windows.Forms.Label
    Friend WithEvents picBack As System.Windows.Forms.PictureBox
    Friend WithEvents picForward As System.Windows.Forms.PictureBox
    Friend WithEvents UiTab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents tabPictureTab1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents tabPictureTab2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtPic6 As System.Windows.Forms.TextBox
    Friend WithEvents txtPic7 As System.Windows.Forms.TextBox
    Friend WithEvents txtPic8 As System.Windows.Forms.TextBox
    Friend WithEvents lblPicPreview2 As System.Windows.Forms.Label
    Friend WithEvents txtPic9 As System.Windows.Forms.TextBox
    Friend WithEvents picPreview2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnBrowsePic6 As System.Windows.Forms.Button
    Friend WithEvents btnShowPic7 As System.Windows.Forms.Button
    Friend WithEvents btnBrowsePic7 As System.Windows.Forms.Button
    Friend WithEvents btnShowPic8 As System.Windows.Forms.Button
    Friend WithEvents btnBrowsePic8 As System.Windows.Forms.Button
    Friend WithEvents btnShowPic9 As System.Windows.Forms.Button
    Friend WithEvents btnBrowsePic9 As System.Windows.Forms.Button
    Friend WithEvents btnShowPic10 As System.Windows.Forms.Button
    Friend WithEvents txtCaptionPic6 As System.Windows.Forms.TextBox
    Friend WithEvents btnShowPic6 As System.Windows.Forms.Button
    Friend WithEvents txtCaptionPic9 As System.Windows.Forms.TextBox
    Friend WithEvents btnClear10 As System.Windows.Forms.Button
    Friend WithEvents txtCaptionPic8 As System.Windows.Forms.TextBox
    Friend WithEvents txtCaptionPic10 As System.Windows.Forms.TextBox
    Friend WithEvents txtCaptionPic7 As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowsePic10 As System.Windows.Forms.Button
    Friend WithEvents btnClear6 As System.Windows.Forms.Button
    Friend WithEvents txtPic10 As System.Windows.Forms.TextBox
    Friend WithEvents btnClear9 As System.Windows.Forms.Button
    Friend WithEvents btnClear7 As System.Windows.Forms.Button
    Friend WithEvents btnClear8 As System.Windows.Forms.Button
    Friend WithEvents lblOne As System.Windows.Forms.Label
    Friend WithEvents lblFive As System.Windows.Forms.Label
    Friend WithEvents lblFour As System.Windows.Forms.Label
    Friend WithEvents lblThree As System.Windows.Forms.Label
    Friend WithEvents lblTwo As System.Windows.Forms.Label
    Friend WithEvents lblTen As System.Windows.Forms.Label
    Friend WithEvents lblNine As System.Windows.Forms.Label
    Friend WithEvents lblEight As System.Windows.Forms.Label
    Friend WithEvents lblSeven As System.Windows.Forms.Label
    Friend WithEvents lblSix As System.Windows.Forms.Label

End Class
