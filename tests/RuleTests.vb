''' <summary>
''' The rules that the jobs rest on: the time conversions, the save and load round trip, and the
''' branches for a new database and an application with no time.
''' </summary>
Public Class RuleTests
    <Fact>
    Public Sub TimesConvertToSecondsAndBackAndReadAsDurations()
        ' TimeToDouble counts seconds from the Unix epoch in UTC, so midnight on 1 January 1970
        ' UTC gives zero.
        Assert.Equal(0.0, AppData.TimeToDouble(New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)))
        Dim local As New DateTime(2026, 7, 14, 23, 59, 58)
        Assert.Equal(local, AppData.DoubleToTime(AppData.TimeToDouble(local)))
        Assert.Equal("0:00:00", AppData.TimeInterval(0))
        ' TimeInterval splits seconds into hours, minutes and seconds: 3725 = 3600 + 2×60 + 5,
        ' which gives 1:02:05.
        Assert.Equal("1:02:05", AppData.TimeInterval(3725))
        ' Hours do not wrap at 24: 93601 = 26×3600 + 1, which gives 26:00:01 rather than a day
        ' count.
        Assert.Equal("26:00:01", AppData.TimeInterval(93601))
    End Sub

    <Fact>
    Public Sub SaveAndLoadKeepTheColourTheFlagsAndTheOptions()
        Using fx As New AppFixture
            ' A half alpha of 128 checks that the saved colour keeps its transparency, not just
            ' its RGB parts.
            AppData.Categories(0).RgbColor = Color.FromArgb(128, 1, 2, 3)
            AppData.Documents(2).p_doc_track = True
            AppData.Documents(2).p_ignore_docs = "a.txt"
            AppData.Documents(2).p_hidden = 1
            AppData.wheel_zoom = True
            AppData.do_not_update_to_on = True
            AppData.do_not_update_from = New DateTime(2026, 1, 2, 8, 30, 0)
            DataStore.SaveHistoryFile()
            ' Each saved value is overwritten in memory before Load, so the asserts can pass only
            ' if Load restores them from the file.
            AppData.Categories(0).RgbColor = Color.Empty
            AppData.Documents(2) = Nothing
            AppData.wheel_zoom = False
            AppData.do_not_update_to_on = False
            AppData.do_not_update_from = Today
            DataStore.Load()
            ' ToArgb compares only the colour value, since Color equality also compares names and
            ' known-colour state.
            Assert.Equal(Color.FromArgb(128, 1, 2, 3).ToArgb, AppData.Categories(0).RgbColor.ToArgb)
            Assert.True(AppData.Documents(2).p_doc_track)
            Assert.Equal("a.txt", AppData.Documents(2).p_ignore_docs)
            Assert.Equal(1, AppData.Documents(2).p_hidden)
            Assert.True(AppData.wheel_zoom)
            Assert.True(AppData.do_not_update_to_on)
            ' do_not_update_from_on was never set, so it stays off even though its date
            ' round-trips.
            Assert.False(AppData.do_not_update_from_on)
            Assert.Equal(New DateTime(2026, 1, 2, 8, 30, 0), AppData.do_not_update_from)
        End Using
    End Sub

    <Fact>
    Public Sub ANewDatabaseGivesEmptyLists()
        Using fx As New AppFixture("")
            Assert.Equal(0, fx.Main.AppList.Items.Count)
            Assert.Single(AppData.Documents)
            Assert.Single(AppData.Tasks)
            Assert.Empty(AppData.Categories)
        End Using
    End Sub

    <Fact>
    Public Sub OverviewOfAnApplicationWithNoTimeSaysSo()
        Using fx As New AppFixture
            ' Application 3 has no recorded time, so both time labels show no-time.
            Using fr As New AppInfoFrm With {.DocId = 3}
                fr.Show()
                Assert.Equal("Total Time Active: no-time", fr.ActiveTimeLbl.Text)
                Assert.Equal("Total Time Active (Current date): no-time", fr.ActiveTimetodayLbl.Text)
                Assert.Equal("Non Working", fr.docLbl.Text)
            End Using
        End Using
    End Sub
End Class
