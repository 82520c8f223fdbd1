<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppInfoFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppInfoFrm))
        Me.TitleLbl = New System.Windows.Forms.Label
        Me.FileLbl = New System.Windows.Forms.Label
        Me.Closebtn = New System.Windows.Forms.Button
        Me.docLbl = New System.Windows.Forms.Label
        Me.ActiveTimeLbl = New System.Windows.Forms.Label
        Me.ActiveTimetodayLbl = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EditBtn = New System.Windows.Forms.Button
        Me.fileInfoLbl = New System.Windows.Forms.Label
        Me.AppIcon = New System.Windows.Forms.PictureBox
        Me.TitleEdit = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.fileIconBox = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CatCombo = New System.Windows.Forms.ComboBox
        Me.CatPic = New System.Windows.Forms.PictureBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.IgnoreDocTxt = New System.Windows.Forms.TextBox
        Me.DocTrackChk = New System.Windows.Forms.CheckBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.AppIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.fileIconBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.CatPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TitleLbl
        '
        Me.TitleLbl.AutoEllipsis = True
        Me.TitleLbl.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLbl.Location = New System.Drawing.Point(47, 16)
        Me.TitleLbl.Name = "TitleLbl"
        Me.TitleLbl.Size = New System.Drawing.Size(435, 18)
        Me.TitleLbl.TabIndex = 1
        Me.TitleLbl.Text = "90"
        '
        'FileLbl
        '
        Me.FileLbl.AutoSize = True
        Me.FileLbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileLbl.ForeColor = System.Drawing.Color.DimGray
        Me.FileLbl.Location = New System.Drawing.Point(47, 39)
        Me.FileLbl.Name = "FileLbl"
        Me.FileLbl.Size = New System.Drawing.Size(29, 16)
        Me.FileLbl.TabIndex = 2
        Me.FileLbl.Text = "FILE"
        '
        'Closebtn
        '
        Me.Closebtn.Location = New System.Drawing.Point(240, 474)
        Me.Closebtn.Name = "Closebtn"
        Me.Closebtn.Size = New System.Drawing.Size(89, 29)
        Me.Closebtn.TabIndex = 3
        Me.Closebtn.Text = "Close"
        Me.Closebtn.UseVisualStyleBackColor = True
        '
        'docLbl
        '
        Me.docLbl.AutoEllipsis = True
        Me.docLbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.docLbl.ForeColor = System.Drawing.Color.RoyalBlue
        Me.docLbl.Location = New System.Drawing.Point(10, 61)
        Me.docLbl.Name = "docLbl"
        Me.docLbl.Size = New System.Drawing.Size(503, 20)
        Me.docLbl.TabIndex = 4
        Me.docLbl.Text = "doclbl"
        '
        'ActiveTimeLbl
        '
        Me.ActiveTimeLbl.AutoSize = True
        Me.ActiveTimeLbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActiveTimeLbl.ForeColor = System.Drawing.Color.DimGray
        Me.ActiveTimeLbl.Location = New System.Drawing.Point(47, 28)
        Me.ActiveTimeLbl.Name = "ActiveTimeLbl"
        Me.ActiveTimeLbl.Size = New System.Drawing.Size(20, 16)
        Me.ActiveTimeLbl.TabIndex = 5
        Me.ActiveTimeLbl.Text = "00"
        '
        'ActiveTimetodayLbl
        '
        Me.ActiveTimetodayLbl.AutoSize = True
        Me.ActiveTimetodayLbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActiveTimetodayLbl.ForeColor = System.Drawing.Color.DimGray
        Me.ActiveTimetodayLbl.Location = New System.Drawing.Point(47, 50)
        Me.ActiveTimetodayLbl.Name = "ActiveTimetodayLbl"
        Me.ActiveTimetodayLbl.Size = New System.Drawing.Size(20, 16)
        Me.ActiveTimetodayLbl.TabIndex = 6
        Me.ActiveTimetodayLbl.Text = "00"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EditBtn)
        Me.GroupBox1.Controls.Add(Me.fileInfoLbl)
        Me.GroupBox1.Controls.Add(Me.docLbl)
        Me.GroupBox1.Controls.Add(Me.TitleLbl)
        Me.GroupBox1.Controls.Add(Me.FileLbl)
        Me.GroupBox1.Controls.Add(Me.AppIcon)
        Me.GroupBox1.Controls.Add(Me.TitleEdit)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(555, 191)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'EditBtn
        '
        Me.EditBtn.Location = New System.Drawing.Point(488, 16)
        Me.EditBtn.Name = "EditBtn"
        Me.EditBtn.Size = New System.Drawing.Size(61, 24)
        Me.EditBtn.TabIndex = 9
        Me.EditBtn.Text = "Edit"
        Me.EditBtn.UseVisualStyleBackColor = True
        '
        'fileInfoLbl
        '
        Me.fileInfoLbl.AutoEllipsis = True
        Me.fileInfoLbl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fileInfoLbl.ForeColor = System.Drawing.Color.DimGray
        Me.fileInfoLbl.Location = New System.Drawing.Point(10, 81)
        Me.fileInfoLbl.Name = "fileInfoLbl"
        Me.fileInfoLbl.Size = New System.Drawing.Size(503, 98)
        Me.fileInfoLbl.TabIndex = 5
        Me.fileInfoLbl.Text = "doclbl"
        '
        'AppIcon
        '
        Me.AppIcon.Location = New System.Drawing.Point(6, 16)
        Me.AppIcon.Name = "AppIcon"
        Me.AppIcon.Size = New System.Drawing.Size(32, 32)
        Me.AppIcon.TabIndex = 0
        Me.AppIcon.TabStop = False
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(50, 16)
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleEdit.Size = New System.Drawing.Size(432, 20)
        Me.TitleEdit.TabIndex = 6
        Me.TitleEdit.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.fileIconBox)
        Me.GroupBox2.Controls.Add(Me.ActiveTimeLbl)
        Me.GroupBox2.Controls.Add(Me.ActiveTimetodayLbl)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(2, 200)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(555, 78)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Statistics"
        '
        'fileIconBox
        '
        Me.fileIconBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.fileIconBox.Location = New System.Drawing.Point(10, 28)
        Me.fileIconBox.Name = "PictureBox1"
        Me.fileIconBox.Size = New System.Drawing.Size(32, 32)
        Me.fileIconBox.TabIndex = 7
        Me.fileIconBox.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CatCombo)
        Me.GroupBox3.Controls.Add(Me.CatPic)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(2, 284)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(555, 78)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Category"
        '
        'CatCombo
        '
        Me.CatCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CatCombo.FormattingEnabled = True
        Me.CatCombo.Location = New System.Drawing.Point(72, 35)
        Me.CatCombo.Name = "CatCombo"
        Me.CatCombo.Size = New System.Drawing.Size(396, 24)
        Me.CatCombo.TabIndex = 8
        '
        'CatPic
        '
        Me.CatPic.Location = New System.Drawing.Point(13, 28)
        Me.CatPic.Name = "CatPic"
        Me.CatPic.Size = New System.Drawing.Size(42, 41)
        Me.CatPic.TabIndex = 7
        Me.CatPic.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.IgnoreDocTxt)
        Me.GroupBox4.Controls.Add(Me.DocTrackChk)
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(2, 368)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(555, 100)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Document Tracking"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(69, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Ignored Documents"
        '
        'IgnoreDocTxt
        '
        Me.IgnoreDocTxt.Location = New System.Drawing.Point(185, 53)
        Me.IgnoreDocTxt.Name = "IgnoreDocTxt"
        Me.IgnoreDocTxt.Size = New System.Drawing.Size(328, 20)
        Me.IgnoreDocTxt.TabIndex = 9
        '
        'DocTrackChk
        '
        Me.DocTrackChk.AutoSize = True
        Me.DocTrackChk.Location = New System.Drawing.Point(50, 28)
        Me.DocTrackChk.Name = "DocTrackChk"
        Me.DocTrackChk.Size = New System.Drawing.Size(198, 20)
        Me.DocTrackChk.TabIndex = 8
        Me.DocTrackChk.Text = "Enable document tracking"
        Me.DocTrackChk.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(10, 28)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'AppInfoFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(566, 515)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Closebtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppInfoFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Application Overview"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.AppIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.fileIconBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.CatPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AppIcon As System.Windows.Forms.PictureBox
    Friend WithEvents TitleLbl As System.Windows.Forms.Label
    Friend WithEvents FileLbl As System.Windows.Forms.Label
    Friend WithEvents Closebtn As System.Windows.Forms.Button
    Friend WithEvents docLbl As System.Windows.Forms.Label
    Friend WithEvents ActiveTimeLbl As System.Windows.Forms.Label
    Friend WithEvents ActiveTimetodayLbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents fileIconBox As System.Windows.Forms.PictureBox
    Friend WithEvents fileInfoLbl As System.Windows.Forms.Label
    Friend WithEvents TitleEdit As System.Windows.Forms.TextBox
    Friend WithEvents EditBtn As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CatPic As System.Windows.Forms.PictureBox
    Friend WithEvents CatCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents DocTrackChk As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents IgnoreDocTxt As System.Windows.Forms.TextBox
End Class
