' Shows the options dialog. On load it copies settings from AppData and the main form into the
' controls, and it writes them back only when OK is pressed. Run-at-startup is stored as a value
' under the current user's Run registry key, and that key is written only if the checkbox was
' toggled. The dialog also lists documents flagged hidden. It keeps a map from list position to
' document index so the unhide and info buttons act on the right document.
Imports Microsoft.Win32

Public Class OptionsFrm
    Private RunValueName As String = "TaskCanvas" 'name of the value in the Run key
    Private updated_settings As Boolean 'whether the user changed the run on start option
    ''' <summary>
    ''' Maps each HiddenList position to its index in AppData.Documents. It is sized to the whole
    ''' Documents array, but only the first entries, one per listed item, are filled.
    ''' </summary>
    Private hidden_procs() As Integer  'hidden processes, used for the select process event
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub OptionsFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            IdleNumeric.Value = AppData.auto_hide_time
            UpdateRateNumeric.Value = AppData.canvas_update_rate
            StatUpdateRateNumeric.Value = AppData.statistics_update_rate
            AlwaysOnTopCheck.Checked = My.Forms.TaskCanvasMainFrm.TopMost

            ' Setting Checked here can raise CheckedChanged and mark the run-on-start option as
            ' changed, which is why updated_settings is reset to False afterwards.
            RunAtStartupCheck.Checked = get_run_on_start() ''run on startup property
            HideBackgroundCheck.Checked = AppData.tray_on_background
            StartMinimizedCheck.Checked = AppData.startup_minimized
            WheelZoomCheck.Checked = AppData.wheel_zoom

            TimeFromPicker.Value = AppData.do_not_update_from
            TimeToPicker.Value = AppData.do_not_update_to
            TimeFromCheck.Checked = AppData.do_not_update_from_on
            TimeToCheck.Checked = AppData.do_not_update_to_on
            TimeFromPicker.Enabled = AppData.do_not_update_from_on
            TimeToPicker.Enabled = AppData.do_not_update_to_on

            updated_settings = False
            updateLst()
        Catch ex As Exception
            MsgBox("Could not load options. Error message: " + ex.Message)
        End Try

    End Sub
    Private Sub updateLst()
        HiddenList.Items.Clear()
        ' Example: if Documents holds four entries and entries 1 and 3 are hidden, the list shows
        ' their names and hidden_procs becomes {1, 3, 0, 0}.
        ReDim hidden_procs(AppData.Documents.Length - 1)

        Dim hid_procs As Integer = 0
        ' The loop starts at 1, so Documents(0) is never listed.
        For i As Integer = 1 To AppData.Documents.Length - 1
            If (AppData.Documents(i).p_hidden = 1) Then
                HiddenList.Items.Add(AppData.Documents(i).p_name)
                hidden_procs(hid_procs) = i
                hid_procs += 1
            End If
        Next
    End Sub

    Private Sub ChangeOptions()
        AppData.auto_hide_time = CInt(IdleNumeric.Value)
        AppData.canvas_update_rate = CInt(UpdateRateNumeric.Value)

        ' The rate is held in seconds and the timer takes milliseconds, so a rate of 2 gives an
        ' interval of 2000.
        My.Forms.TaskCanvasMainFrm.poll_timer.Interval = AppData.canvas_update_rate * 1000

        AppData.statistics_update_rate = CInt(StatUpdateRateNumeric.Value)
        AppData.startup_minimized = StartMinimizedCheck.Checked
        My.Forms.TaskCanvasMainFrm.TopMost = AlwaysOnTopCheck.Checked

        ' The registry is touched only when the checkbox was toggled, so opening the dialog and
        ' pressing OK leaves the Run key as it was.
        If updated_settings Then
            If RunAtStartupCheck.Checked Then
                set_run_on_start(True)
            Else
                set_run_on_start(False)
            End If
        End If

        AppData.tray_on_background = HideBackgroundCheck.Checked
        AppData.wheel_zoom = WheelZoomCheck.Checked

        AppData.do_not_update_from = TimeFromPicker.Value
        AppData.do_not_update_to = TimeToPicker.Value
        AppData.do_not_update_from_on = TimeFromCheck.Checked
        AppData.do_not_update_to_on = TimeToCheck.Checked
    End Sub

    Private Function get_run_on_start() As Boolean 'checks to see whether the app starts when windows starts
        ' Only the presence of the value decides the result; the stored path is not compared with
        ' this executable.
        Dim run As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)

        Using run
            If (run.GetValue(RunValueName) Is Nothing) Then
                Return False
            Else
                Return True
            End If
        End Using
    End Function

    Private Sub set_run_on_start(ByVal onOrOff As Boolean) 'turns on or off run on start option
        Try
            Dim run As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)

            Using run
                If (onOrOff) Then 'ON
                    run.SetValue(RunValueName, Application.ExecutablePath)
                Else 'OFF
                    ' DeleteValue throws when the value is absent, so the value is checked first.
                    If (Not (run.GetValue(RunValueName) Is Nothing)) Then
                        run.DeleteValue(RunValueName) 'delete the value if it exists
                    End If
                End If
            End Using
        Catch ex As Exception
            MsgBox("Could not set runonstart attribute")
        End Try
    End Sub

    Private Sub OkButton_Click(sender As System.Object, e As System.EventArgs) Handles OkButton.Click
        ' Settings are applied only on this path; closing the form any other way discards the
        ' edits.
        ChangeOptions()
        Me.Close()
    End Sub

    Private Sub RunAtStartupCheck_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RunAtStartupCheck.CheckedChanged
        updated_settings = True
    End Sub
    Private Sub UnhideButton_Click(sender As System.Object, e As System.EventArgs) Handles UnhideButton.Click
        Dim i = HiddenList.SelectedIndex
        If (i > -1) Then
            ' The list is rebuilt because unhiding removes an item and shifts the positions stored
            ' in hidden_procs.
            AppData.Documents(hidden_procs(i)).p_hidden = 0
            updateLst()
        End If
    End Sub

    Private Sub InfoButton_Click(sender As System.Object, e As System.EventArgs) Handles InfoButton.Click
        Dim i = HiddenList.SelectedIndex 'select process event
        If (i > -1) Then
            ' The Using block disposes the info form once the modal dialog returns.
            Using fr As New AppInfoFrm
                fr.DocId = hidden_procs(i)
                fr.ShowDialog(Me)
            End Using
        End If
    End Sub

    Private Sub TimeFromCheck_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TimeFromCheck.CheckedChanged
        ' The picker's enabled state follows the checkbox, but ChangeOptions still saves the
        ' picker value even when it is disabled.
        TimeFromPicker.Enabled = TimeFromCheck.Checked
    End Sub

    Private Sub TimeToCheck_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles TimeToCheck.CheckedChanged
        TimeToPicker.Enabled = TimeToCheck.Checked
    End Sub
End Class
