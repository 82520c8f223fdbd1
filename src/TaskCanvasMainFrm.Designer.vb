<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskCanvasMainFrm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaskCanvasMainFrm))
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoriesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppList = New System.Windows.Forms.ListView()
        Me.NameColumn = New System.Windows.Forms.ColumnHeader()
        Me.TimeColumn = New System.Windows.Forms.ColumnHeader()
        Me.AppImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.poll_timer = New System.Windows.Forms.Timer(Me.components)
        Me.GteModuleLogo = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportMenuItem, Me.CategoriesMenuItem, Me.OptionsMenuItem, Me.AboutMenuItem, Me.ExitMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(434, 24)
        Me.MainMenu.TabIndex = 0
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Name = "ExportMenuItem"
        Me.ExportMenuItem.Text = "Export..."
        '
        'CategoriesMenuItem
        '
        Me.CategoriesMenuItem.Name = "CategoriesMenuItem"
        Me.CategoriesMenuItem.Text = "Categories..."
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.Name = "OptionsMenuItem"
        Me.OptionsMenuItem.Text = "Options..."
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.Text = "About"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.Text = "Exit"
        '
        'AppList
        '
        Me.AppList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NameColumn, Me.TimeColumn})
        Me.AppList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AppList.FullRowSelect = True
        Me.AppList.Location = New System.Drawing.Point(0, 24)
        Me.AppList.MultiSelect = False
        Me.AppList.Name = "AppList"
        Me.AppList.Size = New System.Drawing.Size(434, 337)
        Me.AppList.SmallImageList = Me.AppImageList
        Me.AppList.TabIndex = 1
        Me.AppList.View = System.Windows.Forms.View.Details
        '
        'NameColumn
        '
        Me.NameColumn.Text = "Application"
        Me.NameColumn.Width = 280
        '
        'TimeColumn
        '
        Me.TimeColumn.Text = "Time"
        Me.TimeColumn.Width = 120
        '
        'AppImageList
        '
        Me.AppImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.AppImageList.ImageSize = New System.Drawing.Size(16, 16)
        '
        'GteModuleLogo
        '
        Me.GteModuleLogo.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.GteModuleLogo.Text = "TaskCanvas"
        Me.GteModuleLogo.Visible = True
        '
        'TaskCanvasMainFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(434, 361)
        Me.Controls.Add(Me.AppList)
        Me.Controls.Add(Me.MainMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "TaskCanvasMainFrm"
        Me.Text = "TaskCanvas"
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CategoriesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppList As System.Windows.Forms.ListView
    Friend WithEvents NameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents TimeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents AppImageList As System.Windows.Forms.ImageList
    Friend WithEvents poll_timer As System.Windows.Forms.Timer
    Friend WithEvents GteModuleLogo As System.Windows.Forms.NotifyIcon
End Class
