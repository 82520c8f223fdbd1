<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportFrm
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
        Me.CsvButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ExpDtTo = New System.Windows.Forms.DateTimePicker()
        Me.ExpDtFrom = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CloseBtn = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ExpForeChk = New System.Windows.Forms.CheckBox()
        Me.ExpDocChk = New System.Windows.Forms.CheckBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CsvButton
        '
        Me.CsvButton.Location = New System.Drawing.Point(33, 204)
        Me.CsvButton.Name = "CsvButton"
        Me.CsvButton.Size = New System.Drawing.Size(114, 32)
        Me.CsvButton.TabIndex = 0
        Me.CsvButton.Text = "Export to CSV"
        Me.CsvButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(201, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "To:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(18, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "From:"
        '
        'ExpDtTo
        '
        Me.ExpDtTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ExpDtTo.Location = New System.Drawing.Point(230, 29)
        Me.ExpDtTo.Name = "ExpDtTo"
        Me.ExpDtTo.Size = New System.Drawing.Size(115, 20)
        Me.ExpDtTo.TabIndex = 12
        '
        'ExpDtFrom
        '
        Me.ExpDtFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ExpDtFrom.Location = New System.Drawing.Point(57, 30)
        Me.ExpDtFrom.Name = "ExpDtFrom"
        Me.ExpDtFrom.Size = New System.Drawing.Size(115, 20)
        Me.ExpDtFrom.TabIndex = 11
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ExpDtFrom)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ExpDtTo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(465, 74)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Date Range of Data to Export"
        '
        'CloseBtn
        '
        Me.CloseBtn.Location = New System.Drawing.Point(331, 204)
        Me.CloseBtn.Name = "CloseBtn"
        Me.CloseBtn.Size = New System.Drawing.Size(114, 32)
        Me.CloseBtn.TabIndex = 16
        Me.CloseBtn.Text = "Close"
        Me.CloseBtn.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ExpForeChk)
        Me.GroupBox2.Controls.Add(Me.ExpDocChk)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 98)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(465, 87)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Export Options"
        '
        'ExpForeChk
        '
        Me.ExpForeChk.AutoSize = True
        Me.ExpForeChk.Checked = True
        Me.ExpForeChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ExpForeChk.Location = New System.Drawing.Point(21, 51)
        Me.ExpForeChk.Name = "ExpForeChk"
        Me.ExpForeChk.Size = New System.Drawing.Size(210, 17)
        Me.ExpForeChk.TabIndex = 1
        Me.ExpForeChk.Text = "Export line of single quotes for documents"
        Me.ExpForeChk.UseVisualStyleBackColor = True
        '
        'SaveFileDialog1
        '
        '
        'ExpDocChk
        '
        Me.ExpDocChk.AutoSize = True
        Me.ExpDocChk.Checked = True
        Me.ExpDocChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ExpDocChk.Location = New System.Drawing.Point(21, 28)
        Me.ExpDocChk.Name = "ExpDocChk"
        Me.ExpDocChk.Size = New System.Drawing.Size(153, 17)
        Me.ExpDocChk.TabIndex = 0
        Me.ExpDocChk.Text = "Export top line of foreground"
        Me.ExpDocChk.UseVisualStyleBackColor = True
        '
        'ExportFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(483, 277)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CloseBtn)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CsvButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExportFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Export To CSV File"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CsvButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ExpDtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents ExpDtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CloseBtn As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ExpDocChk As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ExpForeChk As System.Windows.Forms.CheckBox
End Class
