Imports System.Data.SQLite
Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A temporary database, seeded, opened and loaded as Sub Main does, with the main window shown on
''' it through My.Forms. Dispose closes the window (which saves) and deletes the database.
''' </summary>
Public Class AppFixture
    Implements IDisposable

    Public Const Seed As String =
        "INSERT INTO APPS (APP_ID, NAME, PATH, WORK_MODE, CAT_NO, HIDDEN) VALUES (1, 'Editor', '/bin/sh', 1, 0, 0), " &
        "(2, 'Browser', '/nonexistent/browser', 0, 2, 0), (3, 'Hidden tool', '/bin/ls', 0, 0, 1);" &
        "INSERT INTO CATEGORIES VALUES (1, 'Work', -16744448), (2, 'Leisure', -65536);" &
        "INSERT INTO APPTIME VALUES (1, 3600, strftime('%s', 'now')), (1, 125, strftime('%s', 'now') - 3 * 86400), (2, 60, strftime('%s', 'now'));"

    Public ReadOnly DbPath As String = Path.GetTempFileName()
    Public ReadOnly Main As TaskCanvasMainFrm

    ''' <summary>An exception thrown while a modal form was answered.</summary>
    Public Shared Failure As Exception

    Public Sub New(Optional ByVal seedSql As String = Seed)
        Failure = Nothing
        AppData.LicenseCode = 0
        Database.Open(DbPath)
        If seedSql <> "" Then Exec(seedSql)
        DataStore.Load()
        Main = TaskCanvas.My.MyProject.Forms.TaskCanvasMainFrm
        Main.Show()
    End Sub

    Public Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Command(sql, values).ExecuteNonQuery()
    End Sub

    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Return Command(sql, values).ExecuteScalar()
    End Function

    ''' <summary>A command with the values bound as @p0, @p1 and so on.</summary>
    Private Function Command(ByVal sql As String, ByVal values() As Object) As SQLiteCommand
        Dim cmd As SQLiteCommand = Database.Connection.CreateCommand
        cmd.CommandText = sql
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Once a visible form of that type is open (a modal one blocks the test), hands it to answer
    ''' from a timer on the test's thread, then closes it if answer left it open.
    ''' </summary>
    Public Shared Sub Answer(ByVal formType As String, ByVal answer As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.GetType.Name = formType AndAlso f.Visible Then
                        t.Stop()
                        Try
                            answer(f)
                        Catch ex As Exception
                            Failure = ex
                        End Try
                        If f.Visible Then f.Close()
                        Return
                    End If
                Next
            End Sub
        t.Start()
    End Sub

    ''' <summary>The text of a message box that Answer hands on.</summary>
    Public Shared Function MessageText(ByVal box As Form) As String
        Return CStr(box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On... method.</summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType.GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {args})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
        Database.Connection.Close()
        File.Delete(DbPath)
        If Failure IsNot Nothing Then Throw New Exception("Answering a form failed", Failure)
    End Sub
End Class
