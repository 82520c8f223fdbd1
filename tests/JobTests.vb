''' <summary>
''' One test a job, each through the main window that the start runs.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' The seed gives Editor 3600 + 125 = 3725 seconds, shown as 1:02:05, and Browser 60 seconds.
    ''' Hidden tool has HIDDEN = 1, so the list holds two items in APP_ID order.
    ''' </summary>
    <Fact>
    Public Sub StartListsTheApplicationsThatAreNotHiddenWithTheirTimes()
        Using fx As New AppFixture
            Dim items = fx.Main.AppList.Items
            Assert.Equal(2, items.Count)
            Assert.Equal("Editor", items(0).Text)
            Assert.Equal("1:02:05", items(0).SubItems(1).Text)
            Assert.Equal("Browser", items(1).Text)
            Assert.Equal("0:01:00", items(1).SubItems(1).Text)
            fx.Exec("INSERT INTO APPTIME VALUES (2, 60, strftime('%s', 'now'))")
            ' Calls the Tick handler directly, so the list is rebuilt at once; Browser's two
            ' 60-second rows now sum to 0:02:00.
            AppFixture.Raise(fx.Main.poll_timer, "OnTick", EventArgs.Empty)
            Assert.Equal("0:02:00", fx.Main.AppList.Items(1).SubItems(1).Text)
        End Using
    End Sub

    ''' <summary>
    ''' The fixture sets LicenseCode to 0, so the unregistered text is expected. The version line is
    ''' built from Major, Minor and Revision.
    ''' </summary>
    <Fact>
    Public Sub AboutShowsTheUnregisteredTextAndTheVersion()
        Using fx As New AppFixture
            Dim reg As String = Nothing, version As String = Nothing
            ' Answer is set up before the click because ShowDialog blocks until the form closes.
            AppFixture.Answer("AboutForm", Sub(f)
                                               reg = CType(f, AboutForm).RegLbl.Text
                                               version = CType(f, AboutForm).lblVersion.Text
                                           End Sub)
            fx.Main.AboutMenuItem.PerformClick()
            Dim v As Version = GetType(AboutForm).Assembly.GetName().Version
            Assert.Equal("Unregistered Evaluation Version", reg)
            Assert.Equal("version " & v.Major & "." & v.Minor & "." & v.Revision, version)
        End Using
    End Sub

    <Fact>
    Public Sub OverviewShowsTimesAndSavesARenameAndACategoryOnClose()
        Using fx As New AppFixture
            Dim total As String = Nothing, today As String = Nothing
            ' Of Editor's two APPTIME rows only the 3600-second one is stamped now, the other
            ' three days back, so the total is 1:02:05 and today's is 1:00:00.
            AppFixture.Answer("AppInfoFrm",
                Sub(f)
                    Dim fr = CType(f, AppInfoFrm)
                    total = fr.ActiveTimeLbl.Text
                    today = fr.ActiveTimetodayLbl.Text
                    ' Each pair of clicks opens the title for editing and then applies it. A blank
                    ' title is expected to leave the name alone, and a padded one to be trimmed.
                    fr.EditBtn.PerformClick()
                    fr.TitleEdit.Text = "   "
                    fr.EditBtn.PerformClick()
                    Assert.Equal("Editor", AppData.Documents(1).p_name)
                    fr.EditBtn.PerformClick()
                    fr.TitleEdit.Text = " Writer "
                    fr.EditBtn.PerformClick()
                    fr.CatCombo.SelectedItem = "Leisure"
                    fr.Closebtn.PerformClick()
                End Sub)
            ' OnDoubleClick runs AppList_DoubleClick, which opens AppInfoFrm for the item's Tag
            ' (APP_ID 1) and refreshes the list afterwards, hence the new name in item 0.
            fx.Main.AppList.Items(0).Selected = True
            AppFixture.Raise(fx.Main.AppList, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal("Total Time Active: 1:02:05", total)
            Assert.Equal("Total Time Active (Current date): 1:00:00", today)
            Assert.Equal("Writer", fx.Scalar("SELECT NAME FROM APPS WHERE APP_ID = 1"))
            ' SQLite returns integers as Int64, hence 2L; category 2 is Leisure in the seed.
            Assert.Equal(2L, fx.Scalar("SELECT CAT_NO FROM APPS WHERE APP_ID = 1"))
            Assert.Equal("Writer", fx.Main.AppList.Items(0).Text)
        End Using
    End Sub

    ''' <summary>
    ''' The seeded categories take ids 1 and 2, so the added one is expected under id 3.
    ''' </summary>
    <Fact>
    Public Sub CategoriesAddsRenamesAndSavesAndRefusesABlankName()
        Using fx As New AppFixture
            Dim refusal As String = Nothing
            AppFixture.Answer("CatsFrm",
                Sub(f)
                    Dim fr = CType(f, CatsFrm)
                    fr.AddCatBtn.PerformClick()
                    fr.CatTxt.Text = "Games"
                    fr.SaveBtn.PerformClick()
                    Assert.Equal("Games", fr.CatTxt.Text)
                    ' getCat returns a copy; the list box still finds the item because structures
                    ' compare equal field by field.
                    fr.ListBox1.SelectedItem = AppData.getCat(1)
                    fr.CatTxt.Text = "Office"
                    fr.SaveBtn.PerformClick()
                    ' Registered inside the first answer because the refusal box is itself modal
                    ' and would block the next line.
                    AppFixture.Answer("MessageBoxForm", Sub(box) refusal = AppFixture.MessageText(box))
                    fr.CatTxt.Text = "  "
                    fr.SaveBtn.PerformClick()
                    Assert.False(fr.SaveBtn.Enabled)
                    fr.CloseBtn.PerformClick()
                End Sub)
            fx.Main.CategoriesMenuItem.PerformClick()
            Assert.Equal("Must have some description; will not save blank rows.", refusal)
            Assert.Equal("Office", fx.Scalar("SELECT NAME FROM CATEGORIES WHERE CAT_ID = 1"))
            Assert.Equal("Games", fx.Scalar("SELECT NAME FROM CATEGORIES WHERE CAT_ID = 3"))
            Assert.Equal(3L, fx.Scalar("SELECT count(*) FROM CATEGORIES"))
        End Using
    End Sub

    ''' <summary>
    ''' Export is refused while LicenseCode is 0, then checked for a reversed range, then done once
    ''' 499 is set.
    ''' </summary>
    <Fact>
    Public Sub ExportStopsUnregisteredAndBehindTheCheckWritesTheRowsInRange()
        Using fx As New AppFixture
            Dim day As New DateTime(2026, 3, 5)
            ' Turns a local time into Unix seconds, the form in which ACTIVITIES keeps instants.
            Dim at = Function(d As DateTime) New DateTimeOffset(d).ToUnixTimeSeconds()
            fx.Exec("INSERT INTO ACTIVITIES VALUES (@p0, @p1, 300, 'report ""v2"".txt', 1, 0, 0, 'Editor - ""report""'), " &
                    "(@p2, @p2 + 60, 60, 'old.txt', 0, 1, 2, NULL), (@p3, @p3 + 60, 60, 'outside', 0, 1, 0, 'x')",
                    at(day.AddHours(10)), at(day.AddHours(10).AddSeconds(300)), at(day.AddDays(-20)), at(day.AddDays(-10)))
            ' GetTempFileName creates the file, so it is deleted at once; File.Exists then shows
            ' that the refused export wrote nothing.
            Dim csv As String = IO.Path.GetTempFileName()
            IO.File.Delete(csv)
            Dim message As String = Nothing
            fx.Main.ExportMenuItem.PerformClick()
            ' The menu shows this form modelessly through My.Forms, so the test can take the same
            ' instance and click its buttons directly.
            Dim fr As ExportFrm = TaskCanvas.My.MyProject.Forms.ExportFrm
            AppFixture.Answer("MessageBoxForm", Sub(box) message = AppFixture.MessageText(box))
            fr.CsvButton.PerformClick()
            Assert.Equal("You need to first open a task canvas project to export files.", message)
            Assert.False(IO.File.Exists(csv))

            AppData.LicenseCode = 499
            fr.ExpDtFrom.Value = day.AddDays(1)
            fr.ExpDtTo.Value = day
            AppFixture.Answer("MessageBoxForm", Sub(box) message = AppFixture.MessageText(box))
            fr.CsvButton.PerformClick()
            Assert.Equal("Your starting date is after your ending date.", message)

            fr.ExpDtFrom.Value = day
            ' The save dialog appears as a form named DialogForm; SaveAs types the path into it
            ' and presses Save.
            AppFixture.Answer("DialogForm", Sub(dlg) SaveAs(fr.SaveFileDialog1, csv))
            AppFixture.Answer("MessageBoxForm", Sub(box) message = AppFixture.MessageText(box))
            fr.CsvButton.PerformClick()
            fr.CloseBtn.PerformClick()
            Assert.Equal("2 rows exported to file: " & csv, message)
            ' Every field is quoted, with inner quotes doubled. A NULL FOREGROUND becomes an empty
            ' quoted field, and each line ends with a comma.
            Dim q As String = Chr(34)
            Assert.Equal({
                q & "Start-Time" & q & "," & q & "End-Time" & q & "," & q & "URL" & q & "," & q & "WHO" & q & "," & q & "CATEGORY" & q & "," & q & "FOREGROUND" & q & ",",
                q & CStr(day.AddDays(-20)) & q & "," & q & CStr(day.AddDays(-20).AddSeconds(60)) & q & "," & q & "old.txt" & q & "," & q & "Auto" & q & "," & q & "Leisure" & q & "," & q & q & ",",
                q & CStr(day.AddHours(10)) & q & "," & q & CStr(day.AddHours(10).AddSeconds(300)) & q & "," & q & "report """"v2"""".txt" & q & "," & q & "You" & q & "," & q & "Work" & q & "," & q & "Editor - """"report""""" & q & ","},
                IO.File.ReadAllLines(csv))
            IO.File.Delete(csv)
        End Using
    End Sub

    ''' <summary>Types a file name into the open save dialog and presses its Save button.</summary>
    Private Shared Sub SaveAs(ByVal dialog As SaveFileDialog, ByVal fileName As String)
        ' Reads the dialog's combo box and button from private FileDialog fields by reflection, so
        ' the test drives the dialog as a user would.
        Dim field = Function(name As String) GetType(FileDialog).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)
        CType(field("fileNameComboBox"), ComboBox).Text = fileName
        CType(field("openSaveButton"), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub OptionsShowsAppliesAndPersistsTheValuesSetsRunAtStartAndUnhides()
        ' The program closes its key, so each read opens the key again, as the program does.
        Dim run = Function() Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        ' Removes the Run value first, so the later check proves that OK wrote it. False makes a
        ' missing value no error.
        run().DeleteValue("TaskCanvas", False)
        ' A stored auto_hide_time of 30 replaces the default 60, and the idle box is expected to
        ' show it.
        Using fx As New AppFixture(AppFixture.Seed & "INSERT INTO OPTIONS VALUES ('auto_hide_time', 30);")
            Dim idle As Decimal, hidden As String = Nothing
            AppFixture.Answer("OptionsFrm",
                Sub(f)
                    Dim fr = CType(f, OptionsFrm)
                    idle = fr.IdleNumeric.Value
                    fr.UpdateRateNumeric.Value = 2
                    fr.AlwaysOnTopCheck.Checked = True
                    fr.StartMinimizedCheck.Checked = True
                    fr.RunAtStartupCheck.Checked = True
                    fr.OptionsTabs.SelectedTab = fr.HiddenAppsTab
                    hidden = CStr(fr.HiddenList.Items(0))
                    fr.HiddenList.SelectedIndex = 0
                    fr.UnhideButton.PerformClick()
                    Assert.Equal(0, fr.HiddenList.Items.Count)
                    fr.OkButton.PerformClick()
                End Sub)
            fx.Main.OptionsMenuItem.PerformClick()
            Assert.Equal(30D, idle)
            Assert.Equal("Hidden tool", hidden)
            ' An update rate of 2 seconds becomes a 2000 ms interval. After Unhide, the list
            ' refreshed by OptionsMenuItem_Click holds all three applications.
            Assert.Equal(2000, fx.Main.poll_timer.Interval)
            Assert.True(fx.Main.TopMost)
            Assert.NotNull(run().GetValue("TaskCanvas"))
            Assert.Equal(3, fx.Main.AppList.Items.Count)

            ' Closing the main window runs SaveHistoryFile. Resetting the fields before Load
            ' proves the values come back from the database.
            fx.Main.Close()
            AppData.canvas_update_rate = 5
            AppData.startup_minimized = False
            DataStore.Load()
            Assert.Equal(2, AppData.canvas_update_rate)
            Assert.True(AppData.startup_minimized)
            Assert.Equal(0, AppData.Documents(3).p_hidden)

            AppFixture.Answer("OptionsFrm",
                Sub(f)
                    CType(f, OptionsFrm).RunAtStartupCheck.Checked = False
                    CType(f, OptionsFrm).OkButton.PerformClick()
                End Sub)
            ' The closed window was disposed, so My.Forms hands out a new instance here.
            TaskCanvas.My.MyProject.Forms.TaskCanvasMainFrm.OptionsMenuItem.PerformClick()
            Assert.Null(run().GetValue("TaskCanvas"))
        End Using
    End Sub

    <Fact>
    Public Sub InfoPopShowsTheValuesOfTheItemUnderTheMouse()
        Using fx As New AppFixture
            Dim item As ListViewItem = fx.Main.AppList.Items(0)
            ' Runs the handler that fills the pop from the item. The icon is the extracted one or
            ' image 0, so an image is expected.
            AppFixture.Raise(fx.Main.AppList, "OnItemMouseHover", New ListViewItemMouseHoverEventArgs(item))
            Dim pop As InfoPop = Application.OpenForms.OfType(Of InfoPop).Single
            Assert.True(pop.Visible)
            Assert.Equal("Editor", pop.ProgLbl.Text)
            Assert.Equal("1:02:05", pop.TimeLbl.Text)
            Assert.Equal("/bin/sh", pop.DocLbl.Text)
            Assert.NotNull(pop.ProgIcon.Image)
            AppFixture.Raise(fx.Main.AppList, "OnMouseLeave", EventArgs.Empty)
            Assert.False(pop.Visible)
        End Using
    End Sub
End Class
