Imports System.Data.SQLite

''' <summary>
''' Fills AppData from the database at the start, and writes the applications, the categories
''' and the options back.
''' </summary>
Public Module DataStore
    ''' <summary>
    ''' Runs after Database.Open, since every query goes through Database.Connection. One command
    ''' object is reused: each section sets new CommandText and disposes its reader before the next
    ''' ExecuteReader.
    ''' </summary>
    Public Sub Load()
        Using cmd As SQLiteCommand = Database.Connection.CreateCommand
            ' Resets the array to slot 0 alone, so applications from an earlier Load do not
            ' survive.
            ReDim AppData.Documents(0)
            cmd.CommandText = "SELECT APP_ID, NAME, PATH, WORK_MODE, DOC_TRACK, IGNORE_DOCS, CAT_NO, HIDDEN FROM APPS ORDER BY APP_ID"
            Using row As SQLiteDataReader = cmd.ExecuteReader
                While row.Read
                    Dim doc As New AppData.DocumentInfo
                    doc.p_name = CStr(row(1))
                    doc.p_path = CStr(row(2))
                    doc.p_work_mode = CInt(row(3))
                    doc.p_doc_track = CBool(row(4))
                    doc.p_ignore_docs = CStr(row(5))
                    doc.p_cat_no = CInt(row(6))
                    doc.p_hidden = CInt(row(7))
                    ' Rows come in ascending APP_ID, so each ReDim makes the array end at this id.
                    ' Ids that the table skips stay default structures with p_name Nothing, which
                    ' SaveHistoryFile and RefreshList pass over. For ids 1, 2 and 5 the array gets
                    ' length 6 and slots 3 and 4 stay empty.
                    ReDim Preserve AppData.Documents(CInt(row(0)))
                    AppData.Documents(CInt(row(0))) = doc
                End While
            End Using

            ReDim AppData.Tasks(0)
            cmd.CommandText = "SELECT CAT_ID, TITLE, PATH FROM TASKS ORDER BY TASK_ID"
            Using row As SQLiteDataReader = cmd.ExecuteReader
                While row.Read
                    Dim task As New AppData.TaskItem
                    task.cat_id = CInt(row(0))
                    task.cat_title = CStr(row(1))
                    task.cat_path = CStr(row(2))
                    ' Grows the array by one and fills the new last slot. After ReDim Tasks(0) the
                    ' length is 1, so the first task lands at index 1. TASK_ID itself is not kept,
                    ' only the order it gives.
                    ReDim Preserve AppData.Tasks(AppData.Tasks.Length)
                    AppData.Tasks(AppData.Tasks.Length - 1) = task
                End While
            End Using

            Dim cats As New List(Of AppData.CategoryInfo)
            cmd.CommandText = "SELECT CAT_ID, NAME, COLOR FROM CATEGORIES ORDER BY CAT_ID"
            Using row As SQLiteDataReader = cmd.ExecuteReader
                While row.Read
                    Dim cat As New AppData.CategoryInfo
                    cat.CatId = CInt(row(0))
                    cat.Name = CStr(row(1))
                    ' COLOR holds the packed ARGB integer that SaveHistoryFile writes with ToArgb,
                    ' so a colour round-trips unchanged, alpha included.
                    cat.RgbColor = Color.FromArgb(CInt(row(2)))
                    cats.Add(cat)
                End While
            End Using
            ' Unlike Documents and Tasks, this array has no unused slot; getCat scans it by CatId.
            AppData.Categories = cats.ToArray

            ' Every option is stored as a REAL, so booleans and dates come back as numbers and are
            ' converted field by field below.
            Dim opts As New Dictionary(Of String, Double)
            cmd.CommandText = "SELECT NAME, VALUE FROM OPTIONS"
            Using row As SQLiteDataReader = cmd.ExecuteReader
                While row.Read
                    opts(CStr(row(0))) = CDbl(row(1))
                End While
            End Using
            ' An option missing from the table keeps its default.
            If opts.ContainsKey("auto_hide_time") Then AppData.auto_hide_time = CInt(opts("auto_hide_time"))
            ' CInt rounds a fractional value to the nearest integer, ties to even.
            If opts.ContainsKey("canvas_update_rate") Then AppData.canvas_update_rate = CInt(opts("canvas_update_rate"))
            If opts.ContainsKey("statistics_update_rate") Then AppData.statistics_update_rate = CInt(opts("statistics_update_rate"))
            ' CBool gives True for any non-zero value, which covers the -1 that SaveHistoryFile
            ' writes for True.
            If opts.ContainsKey("tray_on_background") Then AppData.tray_on_background = CBool(opts("tray_on_background"))
            If opts.ContainsKey("startup_minimized") Then AppData.startup_minimized = CBool(opts("startup_minimized"))
            If opts.ContainsKey("wheel_zoom") Then AppData.wheel_zoom = CBool(opts("wheel_zoom"))
            If opts.ContainsKey("do_not_update_from") Then AppData.do_not_update_from = AppData.DoubleToTime(opts("do_not_update_from"))
            If opts.ContainsKey("do_not_update_to") Then AppData.do_not_update_to = AppData.DoubleToTime(opts("do_not_update_to"))
            If opts.ContainsKey("do_not_update_from_on") Then AppData.do_not_update_from_on = CBool(opts("do_not_update_from_on"))
            If opts.ContainsKey("do_not_update_to_on") Then AppData.do_not_update_to_on = CBool(opts("do_not_update_to_on"))
        End Using
    End Sub

    ''' <summary>
    ''' Writes the applications, the categories and the options to the database.
    ''' </summary>
    Public Sub SaveHistoryFile()
        ' Commit is the last step, so an exception in any statement leaves the Using blocks
        ' uncommitted and none of the writes are kept.
        Using trans As SQLiteTransaction = Database.Connection.BeginTransaction, cmd As SQLiteCommand = Database.Connection.CreateCommand
            cmd.CommandText = "UPDATE APPS SET NAME = @name, PATH = @path, WORK_MODE = @mode, DOC_TRACK = @track, IGNORE_DOCS = @ignore, " & _
                "CAT_NO = @cat, HIDDEN = @hidden WHERE APP_ID = @id"
            ' Starts at 1 to skip slot 0; unnamed slots are ids that never came from the table.
            ' UPDATE only changes existing rows, so an application without an APPS row is not
            ' added here.
            For i As Integer = 1 To AppData.Documents.Length - 1
                With AppData.Documents(i)
                    If .p_name IsNot Nothing Then
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@name", .p_name)
                        cmd.Parameters.AddWithValue("@path", .p_path)
                        cmd.Parameters.AddWithValue("@mode", .p_work_mode)
                        cmd.Parameters.AddWithValue("@track", .p_doc_track)
                        cmd.Parameters.AddWithValue("@ignore", .p_ignore_docs)
                        cmd.Parameters.AddWithValue("@cat", .p_cat_no)
                        cmd.Parameters.AddWithValue("@hidden", .p_hidden)
                        cmd.Parameters.AddWithValue("@id", i)
                        cmd.ExecuteNonQuery()
                    End If
                End With
            Next

            ' CAT_ID is the primary key, so a category with a new id is inserted and one with an
            ' existing id overwrites its row.
            cmd.CommandText = "INSERT OR REPLACE INTO CATEGORIES (CAT_ID, NAME, COLOR) VALUES (@id, @name, @color)"
            For Each cat As AppData.CategoryInfo In AppData.Categories
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@id", cat.CatId)
                cmd.Parameters.AddWithValue("@name", cat.Name)
                cmd.Parameters.AddWithValue("@color", cat.RgbColor.ToArgb)
                cmd.ExecuteNonQuery()
            Next

            cmd.CommandText = "INSERT OR REPLACE INTO OPTIONS (NAME, VALUE) VALUES (@name, @value)"
            Dim opts As New Dictionary(Of String, Double)
            opts("auto_hide_time") = AppData.auto_hide_time
            opts("canvas_update_rate") = AppData.canvas_update_rate
            opts("statistics_update_rate") = AppData.statistics_update_rate
            ' CDbl(True) is -1 in Visual Basic and CDbl(False) is 0.
            opts("tray_on_background") = CDbl(AppData.tray_on_background)
            opts("startup_minimized") = CDbl(AppData.startup_minimized)
            opts("wheel_zoom") = CDbl(AppData.wheel_zoom)
            ' Saved as UTC seconds since the Unix epoch, so the stored value does not depend on
            ' the time zone; Load turns it back into local time.
            opts("do_not_update_from") = AppData.TimeToDouble(AppData.do_not_update_from)
            opts("do_not_update_to") = AppData.TimeToDouble(AppData.do_not_update_to)
            opts("do_not_update_from_on") = CDbl(AppData.do_not_update_from_on)
            opts("do_not_update_to_on") = CDbl(AppData.do_not_update_to_on)
            For Each opt As KeyValuePair(Of String, Double) In opts
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@name", opt.Key)
                cmd.Parameters.AddWithValue("@value", opt.Value)
                cmd.ExecuteNonQuery()
            Next
            trans.Commit()
        End Using
    End Sub
End Module
