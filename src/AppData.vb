''' <summary>
''' The program's data that the forms share: the tracked applications, tasks, categories and
''' options. DataStore loads it from the database and writes it back.
''' </summary>
Public Module AppData
    ''' <summary>
    ''' 499 means registered. Nothing in the program sets it.
    ''' </summary>
    Public LicenseCode As Integer

    ''' <summary>
    ''' The tracked applications. Index = the application's id (APPTIME.APP_ID, its AppImageList
    ''' key); index 0 is unused.
    ''' </summary>
    Public Documents() As DocumentInfo
    ''' <summary>
    ''' Index 0 is unused.
    ''' </summary>
    Public Tasks() As TaskItem
    Public Categories() As CategoryInfo

    ' Options, read and written by OptionsFrm.
    Public auto_hide_time As Integer = 60
    Public canvas_update_rate As Integer = 5
    Public statistics_update_rate As Integer = 5
    Public tray_on_background As Boolean
    Public startup_minimized As Boolean
    Public wheel_zoom As Boolean
    Public do_not_update_from As DateTime = Today
    Public do_not_update_to As DateTime = Today
    Public do_not_update_from_on As Boolean
    Public do_not_update_to_on As Boolean

    Private ReadOnly Epoch As New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)

    Public Structure DocumentInfo
        Public p_name As String
        Public p_path As String
        ''' <summary>1 = working.</summary>
        Public p_work_mode As Integer
        Public p_doc_track As Boolean
        Public p_ignore_docs As String
        ''' <summary>A category's CatId; 0 = none.</summary>
        Public p_cat_no As Integer
        ''' <summary>1 = hidden.</summary>
        Public p_hidden As Integer
    End Structure

    Public Structure TaskItem
        Public cat_id As Integer
        Public cat_title As String
        Public cat_path As String
    End Structure

    Public Structure CategoryInfo
        Public CatId As Integer
        Public Name As String
        Public RgbColor As Color

        ''' <summary>
        ''' The Categories list shows and sorts its items by this.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Structure

    ''' <summary>
    ''' The category with that CatId, or an empty one.
    ''' </summary>
    Public Function getCat(ByVal id As Integer) As CategoryInfo
        For Each cat As CategoryInfo In Categories
            If cat.CatId = id Then Return cat
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' An instant as the database keeps it: seconds since 1 January 1970 UTC.
    ''' </summary>
    Public Function TimeToDouble(ByVal time As DateTime) As Double
        Return (time.ToUniversalTime() - Epoch).TotalSeconds
    End Function

    ''' <summary>
    ''' The local time of an instant that the database keeps as seconds.
    ''' </summary>
    Public Function DoubleToTime(ByVal seconds As Double) As DateTime
        Return Epoch.AddSeconds(seconds).ToLocalTime()
    End Function

    ''' <summary>
    ''' A duration in seconds as hours, minutes and seconds, e.g. 1:02:05.
    ''' </summary>
    Public Function TimeInterval(ByVal seconds As Double) As String
        Dim span As TimeSpan = TimeSpan.FromSeconds(seconds)
        Return CStr(Math.Floor(span.TotalHours)) & ":" & span.Minutes.ToString("00") & ":" & span.Seconds.ToString("00")
    End Function
End Module
