<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CatsFrm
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
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.CatTxt = New System.Windows.Forms.TextBox()
        Me.CatPic = New System.Windows.Forms.PictureBox()
        Me.SaveBtn = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SelCol = New System.Windows.Forms.Button()
        Me.AddCatBtn = New System.Windows.Forms.Button()
        Me.CloseBtn = New System.Windows.Forms.Button()
        CType(Me.CatPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(27, 25)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(360, 178)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 0
        '
        'CatTxt
        '
        Me.CatTxt.Location = New System.Drawing.Point(10, 23)
        Me.CatTxt.Name = "CatTxt"
        Me.CatTxt.Size = New System.Drawing.Size(336, 20)
        Me.CatTxt.TabIndex = 1
        '
        'CatPic
        '
        Me.CatPic.BackColor = System.Drawing.Color.White
        Me.CatPic.Location = New System.Drawing.Point(10, 49)
        Me.CatPic.Name = "CatPic"
        Me.CatPic.Size = New System.Drawing.Size(45, 46)
        Me.CatPic.TabIndex = 2
        Me.CatPic.TabStop = False
        '
        'SaveBtn
        '
        Me.SaveBtn.Enabled = False
        Me.SaveBtn.Location = New System.Drawing.Point(276, 62)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(70, 23)
        Me.SaveBtn.TabIndex = 3
        Me.SaveBtn.Text = "Save"
        Me.SaveBtn.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SelCol)
        Me.GroupBox1.Controls.Add(Me.SaveBtn)
        Me.GroupBox1.Controls.Add(Me.CatTxt)
        Me.GroupBox1.Controls.Add(Me.CatPic)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 257)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 116)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Name and highlight color"
        '
        'SelCol
        '
        Me.SelCol.Location = New System.Drawing.Point(61, 62)
        Me.SelCol.Name = "SelCol"
        Me.SelCol.Size = New System.Drawing.Size(100, 23)
        Me.SelCol.TabIndex = 6
        Me.SelCol.Text = "Select Color"
        Me.SelCol.UseVisualStyleBackColor = True
        '
        'AddCatBtn
        '
        Me.AddCatBtn.Location = New System.Drawing.Point(27, 217)
        Me.AddCatBtn.Name = "AddCatBtn"
        Me.AddCatBtn.Size = New System.Drawing.Size(114, 23)
        Me.AddCatBtn.TabIndex = 5
        Me.AddCatBtn.Text = "Add category..."
        Me.AddCatBtn.UseVisualStyleBackColor = True
        '
        'CloseBtn
        '
        Me.CloseBtn.Location = New System.Drawing.Point(147, 397)
        Me.CloseBtn.Name = "CloseBtn"
        Me.CloseBtn.Size = New System.Drawing.Size(97, 32)
        Me.CloseBtn.TabIndex = 6
        Me.CloseBtn.Text = "Close"
        Me.CloseBtn.UseVisualStyleBackColor = True
        '
        'CatsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 441)
        Me.Controls.Add(Me.CloseBtn)
        Me.Controls.Add(Me.AddCatBtn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CatsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Categories"
        CType(Me.CatPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents CatTxt As System.Windows.Forms.TextBox
    Friend WithEvents CatPic As System.Windows.Forms.PictureBox
    Friend WithEvents SaveBtn As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SelCol As System.Windows.Forms.Button
    Friend WithEvents AddCatBtn As System.Windows.Forms.Button
    Friend WithEvents CloseBtn As System.Windows.Forms.Button
End Class
