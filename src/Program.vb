''' <summary>
''' The start: opens the database, loads the data and runs the main window.
''' </summary>
Module Program
    <STAThread()> _
    Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        ' The database is the first argument, else TaskCanvas.db in the user's application data.
        If args.Length > 0 Then
            Database.Open(args(0))
        Else
            ' Windows always has that folder; under Mono a new account may lack it, so it is created.
            Database.Open(IO.Path.Combine(IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)).FullName, "TaskCanvas.db"))
        End If
        DataStore.Load()
        ' The dialogs reach the main window through My.Forms, so this runs that same instance.
        Application.Run(My.Forms.TaskCanvasMainFrm)
    End Sub
End Module
