Imports System.Data.SQLite

''' <summary>
''' The program's SQLite database: the connection that the forms query, and the names of the
''' activities table. Instants and intervals are kept as seconds (AppData.TimeToDouble).
''' </summary>
Public Module Database
    ''' <summary>
    ''' The ACTIVITIES table's name and column names, pasted into the CREATE statement in Open.
    ''' </summary>
    Public Const strTcName As String = "TaskCanvas"
    Public Const strPnlActivities As String = "ACTIVITIES"
    Public Const strNStartTime As String = "START_TIME"
    Public Const strNEndTime As String = "END_TIME"
    Public Const strNDuration As String = "DURATION"
    Public Const strNTitle As String = "TITLE"
    Public Const strNWheStarted As String = "WHE_STARTED"
    Public Const strNPenNo As String = "PEN_NO"
    Public Const strNDdeGrpId As String = "DDE_GRP_ID"
    Public Const strNForeground As String = "FOREGROUND"

    ''' <summary>
    ''' The one connection shared by every query; it is Nothing until Open runs, so Open has to come
    ''' before DataStore.Load.
    ''' </summary>
    Public Connection As SQLiteConnection

    ''' <summary>
    ''' Opens the database file, creating it and the tables that it lacks.
    ''' </summary>
    Public Sub Open(ByVal path As String)
        ' SQLite creates the file when it does not exist, so a new path yields an empty database.
        Connection = New SQLiteConnection("Data Source=" & path)
        Connection.Open()
        Using cmd As SQLiteCommand = Connection.CreateCommand
            ' One command runs all six statements in turn. IF NOT EXISTS leaves an existing table
            ' untouched, so reopening a database keeps its data. APPTIME has no key, so an
            ' application can have many interval rows, which RefreshList sums per APP_ID.
            cmd.CommandText = "CREATE TABLE IF NOT EXISTS APPTIME (APP_ID INTEGER NOT NULL, INTERVAL INTEGER NOT NULL, CTIME INTEGER NOT NULL);" & _
                "CREATE TABLE IF NOT EXISTS " & strPnlActivities & " (" & strNStartTime & " INTEGER NOT NULL, " & strNEndTime & " INTEGER NOT NULL, " & _
                strNDuration & " INTEGER NOT NULL, " & strNTitle & " TEXT NOT NULL DEFAULT '', " & strNWheStarted & " INTEGER NOT NULL DEFAULT 0, " & _
                strNPenNo & " INTEGER NOT NULL DEFAULT 0, " & strNDdeGrpId & " INTEGER NOT NULL DEFAULT 0, " & strNForeground & " TEXT);" & _
                "CREATE TABLE IF NOT EXISTS APPS (APP_ID INTEGER PRIMARY KEY, NAME TEXT NOT NULL, PATH TEXT NOT NULL DEFAULT '', " & _
                "WORK_MODE INTEGER NOT NULL DEFAULT 0, DOC_TRACK INTEGER NOT NULL DEFAULT 0, IGNORE_DOCS TEXT NOT NULL DEFAULT '', " & _
                "CAT_NO INTEGER NOT NULL DEFAULT 0, HIDDEN INTEGER NOT NULL DEFAULT 0);" & _
                "CREATE TABLE IF NOT EXISTS CATEGORIES (CAT_ID INTEGER PRIMARY KEY, NAME TEXT NOT NULL, COLOR INTEGER NOT NULL);" & _
                "CREATE TABLE IF NOT EXISTS TASKS (TASK_ID INTEGER PRIMARY KEY, CAT_ID INTEGER NOT NULL, TITLE TEXT NOT NULL DEFAULT '', PATH TEXT NOT NULL DEFAULT '');" & _
                "CREATE TABLE IF NOT EXISTS OPTIONS (NAME TEXT PRIMARY KEY, VALUE REAL NOT NULL);"
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module
