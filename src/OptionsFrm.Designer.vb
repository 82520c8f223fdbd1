<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsFrm))
        Me.OkButton = New System.Windows.Forms.Button()
        Me.RunAtStartupCheck = New System.Windows.Forms.CheckBox()
        Me.StartMinimizedCheck = New System.Windows.Forms.CheckBox()
        Me.StartupGroup = New System.Windows.Forms.GroupBox()
        Me.AlwaysOnTopCheck = New System.Windows.Forms.CheckBox()
        Me.StatisticsRateLabel = New System.Windows.Forms.Label()
        Me.UnitLabel = New System.Windows.Forms.Label()
        Me.InspectorIdleLabel = New System.Windows.Forms.Label()
        Me.GraphRateLabel = New System.Windows.Forms.Label()
        Me.OptionsTabs = New System.Windows.Forms.TabControl()
        Me.GeneralTab = New System.Windows.Forms.TabPage()
        Me.WheelZoomGroup = New System.Windows.Forms.GroupBox()
        Me.WheelZoomCheck = New System.Windows.Forms.CheckBox()
        Me.TimingTab = New System.Windows.Forms.TabPage()
        Me.IdleNumeric = New System.Windows.Forms.NumericUpDown()
        Me.StatUpdateRateNumeric = New System.Windows.Forms.NumericUpDown()
        Me.UpdateRateNumeric = New System.Windows.Forms.NumericUpDown()
        Me.TimeRangeGroup = New System.Windows.Forms.GroupBox()
        Me.TimeToCheck = New System.Windows.Forms.CheckBox()
        Me.TimeFromCheck = New System.Windows.Forms.CheckBox()
        Me.TimeFromPicker = New System.Windows.Forms.DateTimePicker()
        Me.TimeToPicker = New System.Windows.Forms.DateTimePicker()
        Me.HideBackgroundCheck = New System.Windows.Forms.CheckBox()
        Me.HiddenAppsTab = New System.Windows.Forms.TabPage()
        Me.InfoButton = New System.Windows.Forms.Button()
        Me.UnhideButton = New System.Windows.Forms.Button()
        Me.HiddenList = New System.Windows.Forms.ListBox()
        Me.StartupGroup.SuspendLayout()
        Me.OptionsTabs.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        Me.WheelZoomGroup.SuspendLayout()
        Me.TimingTab.SuspendLayout()
        CType(Me.IdleNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatUpdateRateNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpdateRateNumeric, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TimeRangeGroup.SuspendLayout()
        Me.HiddenAppsTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'OkButton
        '
        Me.OkButton.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.OkButton.Location = New System.Drawing.Point(187, 382)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(85, 28)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "Close"
        Me.OkButton.UseVisualStyleBackColor = True
        '
        'RunAtStartupCheck
        '
        Me.RunAtStartupCheck.AutoSize = True
        Me.RunAtStartupCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RunAtStartupCheck.Location = New System.Drawing.Point(16, 19)
        Me.RunAtStartupCheck.Name = "RunAtStartupCheck"
        Me.RunAtStartupCheck.Size = New System.Drawing.Size(151, 18)
        Me.RunAtStartupCheck.TabIndex = 1
        Me.RunAtStartupCheck.Text = "Run TaskCanvas on start"
        Me.RunAtStartupCheck.UseVisualStyleBackColor = True
        '
        'StartMinimizedCheck
        '
        Me.StartMinimizedCheck.AutoSize = True
        Me.StartMinimizedCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.StartMinimizedCheck.Location = New System.Drawing.Point(16, 42)
        Me.StartMinimizedCheck.Name = "StartMinimizedCheck"
        Me.StartMinimizedCheck.Size = New System.Drawing.Size(156, 18)
        Me.StartMinimizedCheck.TabIndex = 2
        Me.StartMinimizedCheck.Text = "Start TaskCanvas minimized"
        Me.StartMinimizedCheck.UseVisualStyleBackColor = True
        '
        'StartupGroup
        '
        Me.StartupGroup.BackColor = System.Drawing.Color.White
        Me.StartupGroup.Controls.Add(Me.AlwaysOnTopCheck)
        Me.StartupGroup.Controls.Add(Me.RunAtStartupCheck)
        Me.StartupGroup.Controls.Add(Me.StartMinimizedCheck)
        Me.StartupGroup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.StartupGroup.Location = New System.Drawing.Point(18, 22)
        Me.StartupGroup.Name = "StartupGroup"
        Me.StartupGroup.Size = New System.Drawing.Size(278, 104)
        Me.StartupGroup.TabIndex = 3
        Me.StartupGroup.TabStop = False
        Me.StartupGroup.Text = "Main Window"
        '
        'AlwaysOnTopCheck
        '
        Me.AlwaysOnTopCheck.AutoSize = True
        Me.AlwaysOnTopCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.AlwaysOnTopCheck.Location = New System.Drawing.Point(16, 66)
        Me.AlwaysOnTopCheck.Name = "AlwaysOnTopCheck"
        Me.AlwaysOnTopCheck.Size = New System.Drawing.Size(102, 18)
        Me.AlwaysOnTopCheck.TabIndex = 3
        Me.AlwaysOnTopCheck.Text = "Always on Top"
        Me.AlwaysOnTopCheck.UseVisualStyleBackColor = True
        '
        'StatisticsRateLabel
        '
        Me.StatisticsRateLabel.AutoSize = True
        Me.StatisticsRateLabel.BackColor = System.Drawing.Color.White
        Me.StatisticsRateLabel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.StatisticsRateLabel.Location = New System.Drawing.Point(18, 78)
        Me.StatisticsRateLabel.Name = "StatisticsRateLabel"
        Me.StatisticsRateLabel.Size = New System.Drawing.Size(110, 13)
        Me.StatisticsRateLabel.TabIndex = 5
        Me.StatisticsRateLabel.Text = "Statistics update rate:"
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.BackColor = System.Drawing.Color.White
        Me.UnitLabel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.UnitLabel.Location = New System.Drawing.Point(229, 46)
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Size = New System.Drawing.Size(73, 13)
        Me.UnitLabel.TabIndex = 4
        Me.UnitLabel.Text = "(milliseconds)"
        '
        'InspectorIdleLabel
        '
        Me.InspectorIdleLabel.AutoSize = True
        Me.InspectorIdleLabel.BackColor = System.Drawing.Color.White
        Me.InspectorIdleLabel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.InspectorIdleLabel.Location = New System.Drawing.Point(18, 46)
        Me.InspectorIdleLabel.Name = "InspectorIdleLabel"
        Me.InspectorIdleLabel.Size = New System.Drawing.Size(125, 13)
        Me.InspectorIdleLabel.TabIndex = 1
        Me.InspectorIdleLabel.Text = "Process inspector idle:"
        '
        'GraphRateLabel
        '
        Me.GraphRateLabel.AutoSize = True
        Me.GraphRateLabel.BackColor = System.Drawing.Color.White
        Me.GraphRateLabel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GraphRateLabel.Location = New System.Drawing.Point(18, 23)
        Me.GraphRateLabel.Name = "GraphRateLabel"
        Me.GraphRateLabel.Size = New System.Drawing.Size(104, 13)
        Me.GraphRateLabel.TabIndex = 0
        Me.GraphRateLabel.Text = "Graph update rate:"
        '
        'OptionsTabs
        '
        Me.OptionsTabs.Controls.Add(Me.GeneralTab)
        Me.OptionsTabs.Controls.Add(Me.TimingTab)
        Me.OptionsTabs.Controls.Add(Me.HiddenAppsTab)
        Me.OptionsTabs.Location = New System.Drawing.Point(12, 12)
        Me.OptionsTabs.Name = "OptionsTabs"
        Me.OptionsTabs.SelectedIndex = 0
        Me.OptionsTabs.Size = New System.Drawing.Size(437, 346)
        Me.OptionsTabs.TabIndex = 5
        '
        'GeneralTab
        '
        Me.GeneralTab.BackColor = System.Drawing.Color.White
        Me.GeneralTab.Controls.Add(Me.WheelZoomGroup)
        Me.GeneralTab.Controls.Add(Me.StartupGroup)
        Me.GeneralTab.Location = New System.Drawing.Point(4, 22)
        Me.GeneralTab.Name = "GeneralTab"
        Me.GeneralTab.Padding = New System.Windows.Forms.Padding(3)
        Me.GeneralTab.Size = New System.Drawing.Size(429, 320)
        Me.GeneralTab.TabIndex = 0
        Me.GeneralTab.Text = "General"
        '
        'WheelZoomGroup
        '
        Me.WheelZoomGroup.BackColor = System.Drawing.Color.White
        Me.WheelZoomGroup.Controls.Add(Me.WheelZoomCheck)
        Me.WheelZoomGroup.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.WheelZoomGroup.Location = New System.Drawing.Point(18, 132)
        Me.WheelZoomGroup.Name = "WheelZoomGroup"
        Me.WheelZoomGroup.Size = New System.Drawing.Size(278, 104)
        Me.WheelZoomGroup.TabIndex = 4
        Me.WheelZoomGroup.TabStop = False
        Me.WheelZoomGroup.Text = "Zoom and Panning"
        '
        'WheelZoomCheck
        '
        Me.WheelZoomCheck.AutoSize = True
        Me.WheelZoomCheck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.WheelZoomCheck.Location = New System.Drawing.Point(16, 19)
        Me.WheelZoomCheck.Name = "WheelZoomCheck"
        Me.WheelZoomCheck.Size = New System.Drawing.Size(125, 18)
        Me.WheelZoomCheck.TabIndex = 1
        Me.WheelZoomCheck.Text = "Enable wheel zoom"
        Me.WheelZoomCheck.UseVisualStyleBackColor = True
        '
        'TimingTab
        '
        Me.TimingTab.Controls.Add(Me.IdleNumeric)
        Me.TimingTab.Controls.Add(Me.StatUpdateRateNumeric)
        Me.TimingTab.Controls.Add(Me.UpdateRateNumeric)
        Me.TimingTab.Controls.Add(Me.TimeRangeGroup)
        Me.TimingTab.Controls.Add(Me.HideBackgroundCheck)
        Me.TimingTab.Controls.Add(Me.GraphRateLabel)
        Me.TimingTab.Controls.Add(Me.StatisticsRateLabel)
        Me.TimingTab.Controls.Add(Me.InspectorIdleLabel)
        Me.TimingTab.Controls.Add(Me.UnitLabel)
        Me.TimingTab.Location = New System.Drawing.Point(4, 22)
        Me.TimingTab.Name = "TimingTab"
        Me.TimingTab.Padding = New System.Windows.Forms.Padding(3)
        Me.TimingTab.Size = New System.Drawing.Size(429, 320)
        Me.TimingTab.TabIndex = 1
        Me.TimingTab.Text = "Rendering"
        Me.TimingTab.UseVisualStyleBackColor = True
        '
        'IdleNumeric
        '
        Me.IdleNumeric.Location = New System.Drawing.Point(147, 76)
        Me.IdleNumeric.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.IdleNumeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.IdleNumeric.Name = "IdleNumeric"
        Me.IdleNumeric.Size = New System.Drawing.Size(76, 20)
        Me.IdleNumeric.TabIndex = 2
        Me.IdleNumeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'StatUpdateRateNumeric
        '
        Me.StatUpdateRateNumeric.Location = New System.Drawing.Point(147, 44)
        Me.StatUpdateRateNumeric.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.StatUpdateRateNumeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.StatUpdateRateNumeric.Name = "StatUpdateRateNumeric"
        Me.StatUpdateRateNumeric.Size = New System.Drawing.Size(76, 20)
        Me.StatUpdateRateNumeric.TabIndex = 1
        Me.StatUpdateRateNumeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'UpdateRateNumeric
        '
        Me.UpdateRateNumeric.Location = New System.Drawing.Point(147, 20)
        Me.UpdateRateNumeric.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.UpdateRateNumeric.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpdateRateNumeric.Name = "UpdateRateNumeric"
        Me.UpdateRateNumeric.Size = New System.Drawing.Size(76, 20)
        Me.UpdateRateNumeric.TabIndex = 0
        Me.UpdateRateNumeric.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TimeRangeGroup
        '
        Me.TimeRangeGroup.BackColor = System.Drawing.Color.White
        Me.TimeRangeGroup.Controls.Add(Me.TimeToCheck)
        Me.TimeRangeGroup.Controls.Add(Me.TimeFromCheck)
        Me.TimeRangeGroup.Controls.Add(Me.TimeFromPicker)
        Me.TimeRangeGroup.Controls.Add(Me.TimeToPicker)
        Me.TimeRangeGroup.Location = New System.Drawing.Point(21, 148)
        Me.TimeRangeGroup.Name = "TimeRangeGroup"
        Me.TimeRangeGroup.Size = New System.Drawing.Size(342, 77)
        Me.TimeRangeGroup.TabIndex = 12
        Me.TimeRangeGroup.TabStop = False
        Me.TimeRangeGroup.Text = "Don't update"
        '
        'TimeToCheck
        '
        Me.TimeToCheck.AutoSize = True
        Me.TimeToCheck.Location = New System.Drawing.Point(31, 45)
        Me.TimeToCheck.Name = "TimeToCheck"
        Me.TimeToCheck.Size = New System.Drawing.Size(39, 17)
        Me.TimeToCheck.TabIndex = 2
        Me.TimeToCheck.Text = "To"
        Me.TimeToCheck.UseVisualStyleBackColor = True
        '
        'TimeFromCheck
        '
        Me.TimeFromCheck.AutoSize = True
        Me.TimeFromCheck.Location = New System.Drawing.Point(31, 19)
        Me.TimeFromCheck.Name = "TimeFromCheck"
        Me.TimeFromCheck.Size = New System.Drawing.Size(52, 17)
        Me.TimeFromCheck.TabIndex = 0
        Me.TimeFromCheck.Text = "From"
        Me.TimeFromCheck.UseVisualStyleBackColor = True
        '
        'TimeFromPicker
        '
        Me.TimeFromPicker.CustomFormat = "HH:mm"
        Me.TimeFromPicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeFromPicker.Location = New System.Drawing.Point(105, 19)
        Me.TimeFromPicker.Name = "TimeFromPicker"
        Me.TimeFromPicker.ShowUpDown = True
        Me.TimeFromPicker.Size = New System.Drawing.Size(109, 20)
        Me.TimeFromPicker.TabIndex = 1
        Me.TimeFromPicker.Value = New Date(2013, 3, 16, 0, 0, 0, 0)
        '
        'TimeToPicker
        '
        Me.TimeToPicker.CustomFormat = "HH:mm"
        Me.TimeToPicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.TimeToPicker.Location = New System.Drawing.Point(105, 45)
        Me.TimeToPicker.Name = "TimeToPicker"
        Me.TimeToPicker.ShowUpDown = True
        Me.TimeToPicker.Size = New System.Drawing.Size(109, 20)
        Me.TimeToPicker.TabIndex = 3
        Me.TimeToPicker.Value = New Date(2013, 3, 1, 0, 0, 0, 0)
        '
        'HideBackgroundCheck
        '
        Me.HideBackgroundCheck.AutoSize = True
        Me.HideBackgroundCheck.BackColor = System.Drawing.Color.White
        Me.HideBackgroundCheck.Location = New System.Drawing.Point(21, 101)
        Me.HideBackgroundCheck.Name = "HideBackgroundCheck"
        Me.HideBackgroundCheck.Size = New System.Drawing.Size(222, 17)
        Me.HideBackgroundCheck.TabIndex = 7
        Me.HideBackgroundCheck.Text = "Hide main window when in background"
        Me.HideBackgroundCheck.UseVisualStyleBackColor = False
        Me.HideBackgroundCheck.Visible = False
        '
        'HiddenAppsTab
        '
        Me.HiddenAppsTab.Controls.Add(Me.InfoButton)
        Me.HiddenAppsTab.Controls.Add(Me.UnhideButton)
        Me.HiddenAppsTab.Controls.Add(Me.HiddenList)
        Me.HiddenAppsTab.Location = New System.Drawing.Point(4, 22)
        Me.HiddenAppsTab.Name = "HiddenAppsTab"
        Me.HiddenAppsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.HiddenAppsTab.Size = New System.Drawing.Size(429, 320)
        Me.HiddenAppsTab.TabIndex = 2
        Me.HiddenAppsTab.Text = "Hidden Processes"
        Me.HiddenAppsTab.UseVisualStyleBackColor = True
        '
        'InfoButton
        '
        Me.InfoButton.Location = New System.Drawing.Point(202, 274)
        Me.InfoButton.Name = "InfoButton"
        Me.InfoButton.Size = New System.Drawing.Size(161, 23)
        Me.InfoButton.TabIndex = 2
        Me.InfoButton.Text = "More info about this process"
        Me.InfoButton.UseVisualStyleBackColor = True
        '
        'UnhideButton
        '
        Me.UnhideButton.Location = New System.Drawing.Point(20, 274)
        Me.UnhideButton.Name = "UnhideButton"
        Me.UnhideButton.Size = New System.Drawing.Size(161, 23)
        Me.UnhideButton.TabIndex = 1
        Me.UnhideButton.Text = "Unhide selected process"
        Me.UnhideButton.UseVisualStyleBackColor = True
        '
        'HiddenList
        '
        Me.HiddenList.FormattingEnabled = True
        Me.HiddenList.Location = New System.Drawing.Point(20, 17)
        Me.HiddenList.Name = "HiddenList"
        Me.HiddenList.Size = New System.Drawing.Size(381, 251)
        Me.HiddenList.TabIndex = 0
        '
        'OptionsFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(459, 435)
        Me.Controls.Add(Me.OptionsTabs)
        Me.Controls.Add(Me.OkButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.StartupGroup.ResumeLayout(False)
        Me.StartupGroup.PerformLayout()
        Me.OptionsTabs.ResumeLayout(False)
        Me.GeneralTab.ResumeLayout(False)
        Me.WheelZoomGroup.ResumeLayout(False)
        Me.WheelZoomGroup.PerformLayout()
        Me.TimingTab.ResumeLayout(False)
        Me.TimingTab.PerformLayout()
        CType(Me.IdleNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatUpdateRateNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpdateRateNumeric, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TimeRangeGroup.ResumeLayout(False)
        Me.TimeRangeGroup.PerformLayout()
        Me.HiddenAppsTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents RunAtStartupCheck As System.Windows.Forms.CheckBox
    Friend WithEvents StartMinimizedCheck As System.Windows.Forms.CheckBox
    Friend WithEvents StartupGroup As System.Windows.Forms.GroupBox
    Friend WithEvents InspectorIdleLabel As System.Windows.Forms.Label
    Friend WithEvents GraphRateLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents StatisticsRateLabel As System.Windows.Forms.Label
    Friend WithEvents AlwaysOnTopCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OptionsTabs As System.Windows.Forms.TabControl
    Friend WithEvents GeneralTab As System.Windows.Forms.TabPage
    Friend WithEvents TimingTab As System.Windows.Forms.TabPage
    Friend WithEvents HiddenAppsTab As System.Windows.Forms.TabPage
    Friend WithEvents UnhideButton As System.Windows.Forms.Button
    Friend WithEvents HiddenList As System.Windows.Forms.ListBox
    Friend WithEvents HideBackgroundCheck As System.Windows.Forms.CheckBox
    Friend WithEvents InfoButton As System.Windows.Forms.Button
    Friend WithEvents TimeToPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimeFromPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TimeRangeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents WheelZoomGroup As System.Windows.Forms.GroupBox
    Friend WithEvents WheelZoomCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TimeToCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TimeFromCheck As System.Windows.Forms.CheckBox
    Friend WithEvents IdleNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents StatUpdateRateNumeric As System.Windows.Forms.NumericUpDown
    Friend WithEvents UpdateRateNumeric As System.Windows.Forms.NumericUpDown
End Class
