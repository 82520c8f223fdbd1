<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoPop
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
        Me.ProgLbl = New System.Windows.Forms.Label
        Me.DocLbl = New System.Windows.Forms.Label
        Me.ProgIcon = New System.Windows.Forms.PictureBox
        Me.TimeLbl = New System.Windows.Forms.Label
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        CType(Me.ProgIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgLbl
        '
        Me.ProgLbl.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ProgLbl.AutoSize = True
        Me.ProgLbl.BackColor = System.Drawing.Color.Transparent
        Me.ProgLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgLbl.ForeColor = System.Drawing.Color.DimGray
        Me.ProgLbl.Location = New System.Drawing.Point(41, 10)
        Me.ProgLbl.Name = "ProgLbl"
        Me.ProgLbl.Size = New System.Drawing.Size(97, 18)
        Me.ProgLbl.TabIndex = 0
        Me.ProgLbl.Text = "Task Canvas"
        '
        'DocLbl
        '
        Me.DocLbl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DocLbl.AutoSize = True
        Me.DocLbl.BackColor = System.Drawing.Color.Transparent
        Me.DocLbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DocLbl.ForeColor = System.Drawing.Color.SteelBlue
        Me.DocLbl.Location = New System.Drawing.Point(3, 62)
        Me.DocLbl.MaximumSize = New System.Drawing.Size(400, 0)
        Me.DocLbl.Name = "DocLbl"
        Me.DocLbl.Size = New System.Drawing.Size(141, 16)
        Me.DocLbl.TabIndex = 1
        Me.DocLbl.Text = "[unsaved document]"
        '
        'ProgIcon
        '
        Me.ProgIcon.BackColor = System.Drawing.Color.Transparent
        Me.ProgIcon.Location = New System.Drawing.Point(3, 3)
        Me.ProgIcon.Name = "ProgIcon"
        Me.ProgIcon.Size = New System.Drawing.Size(32, 32)
        Me.ProgIcon.TabIndex = 2
        Me.ProgIcon.TabStop = False
        '
        'TimeLbl
        '
        Me.TimeLbl.AutoSize = True
        Me.TimeLbl.BackColor = System.Drawing.Color.Transparent
        Me.TimeLbl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLbl.Location = New System.Drawing.Point(3, 44)
        Me.TimeLbl.Name = "TimeLbl"
        Me.TimeLbl.Size = New System.Drawing.Size(24, 18)
        Me.TimeLbl.TabIndex = 3
        Me.TimeLbl.Text = "20"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FlowLayoutPanel1.Controls.Add(Me.TableLayoutPanel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.TimeLbl)
        Me.FlowLayoutPanel1.Controls.Add(Me.DocLbl)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(231, 103)
        Me.FlowLayoutPanel1.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.ProgIcon, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ProgLbl, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(141, 38)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'InfoPop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(231, 103)
        Me.ControlBox = False
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "InfoPop"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        CType(Me.ProgIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgLbl As System.Windows.Forms.Label
    Friend WithEvents DocLbl As System.Windows.Forms.Label
    Friend WithEvents ProgIcon As System.Windows.Forms.PictureBox
    Friend WithEvents TimeLbl As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
