<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurgeData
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPurgeData))
        Me.datpkrToDate = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.datpkrFromDate = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnPurge = New System.Windows.Forms.Button
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.lblToDate = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'datpkrToDate
        '
        Me.datpkrToDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.datpkrToDate.Location = New System.Drawing.Point(136, 86)
        Me.datpkrToDate.Name = "datpkrToDate"
        Me.datpkrToDate.Size = New System.Drawing.Size(110, 21)
        Me.datpkrToDate.TabIndex = 46
        Me.datpkrToDate.Value = New Date(2012, 3, 19, 0, 0, 0, 0)
        Me.datpkrToDate.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        '
        'datpkrFromDate
        '
        Me.datpkrFromDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.datpkrFromDate.Location = New System.Drawing.Point(136, 60)
        Me.datpkrFromDate.Name = "datpkrFromDate"
        Me.datpkrFromDate.Size = New System.Drawing.Size(110, 21)
        Me.datpkrFromDate.TabIndex = 47
        Me.datpkrFromDate.Value = New Date(2012, 3, 19, 0, 0, 0, 0)
        Me.datpkrFromDate.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.Location = New System.Drawing.Point(256, 121)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 27)
        Me.btnCancel.TabIndex = 49
        Me.btnCancel.Text = " &Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnPurge
        '
        Me.btnPurge.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPurge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPurge.Image = CType(resources.GetObject("btnPurge.Image"), System.Drawing.Image)
        Me.btnPurge.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPurge.Location = New System.Drawing.Point(170, 121)
        Me.btnPurge.Name = "btnPurge"
        Me.btnPurge.Size = New System.Drawing.Size(80, 27)
        Me.btnPurge.TabIndex = 48
        Me.btnPurge.Text = " &Purge"
        Me.btnPurge.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPurge.UseVisualStyleBackColor = True
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(65, 63)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(65, 15)
        Me.lblFromDate.TabIndex = 50
        Me.lblFromDate.Text = "From Date"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(81, 89)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(49, 15)
        Me.lblToDate.TabIndex = 51
        Me.lblToDate.Text = "To Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(327, 45)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "This utility purges all inspection reports (and associated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detail) with an Inspection Date between the selected From " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and " & _
            "To Dates."
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'frmPurgeData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 160)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnPurge)
        Me.Controls.Add(Me.datpkrFromDate)
        Me.Controls.Add(Me.datpkrToDate)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPurgeData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Purge Old Inspection Reports"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents datpkrToDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents datpkrFromDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnPurge As System.Windows.Forms.Button
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
