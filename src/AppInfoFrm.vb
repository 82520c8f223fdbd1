' Shows and edits the details of one entry in AppData.Documents, chosen by DocId. Load fills the
' labels from the document, the last matching task, the file's version resource and two SQLite
' time sums. Title and category edits write straight into AppData.Documents. The doc-tracking
' fields are copied back only by the Close button, which then calls DataStore.SaveHistoryFile.
Imports System.Data.SQLite
Public Class AppInfoFrm
    ''' <summary>
    ''' Must be set before the form loads. It is the index into AppData.Documents, the image-list
    ''' key and the APP_ID in the time queries.
    ''' </summary>
    Public DocId As Integer
    ''' <summary>
    ''' Maps each combo position to a CatId, so position 2 gives catidReference(2). It is rebuilt by
    ''' displayCats.
    ''' </summary>
    Private catidReference As Integer()


    Private Sub AppInfoFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Icon = My.Forms.TaskCanvasMainFrm.Icon
            ' A key missing from the image list gives Nothing, so the image at index 0 is used
            ' instead.
            AppIcon.Image = My.Forms.TaskCanvasMainFrm.AppImageList.Images(DocId.ToString)
            If AppIcon.Image Is Nothing Then
                AppIcon.Image = My.Forms.TaskCanvasMainFrm.AppImageList.Images(0)
            End If
            Dim task As New AppData.TaskItem
            ' Index 0 is skipped, and the last task whose cat_id equals DocId wins. If none match,
            ' task stays a new empty TaskItem.
            For d As Integer = 1 To AppData.Tasks.Length - 1
                If AppData.Tasks(d).cat_id = DocId Then
                    task = AppData.Tasks(d)
                End If
            Next
            TitleLbl.Text = AppData.Documents(DocId).p_name
            Me.Text = AppData.Documents(DocId).p_name
            FileLbl.Text = AppData.Documents(DocId).p_path
            docLbl.Text = task.cat_title
            Dim fileInfo As String = String.Empty
            Try
                Dim fvi As FileVersionInfo = FileVersionInfo.GetVersionInfo(AppData.Documents(DocId).p_path)
                ' In VB a Nothing string equals String.Empty, so missing fields are skipped as
                ' well as empty ones. Each field found goes on its own line; Comments is added
                ' last, with no line break.
                If Not fvi.FileDescription = String.Empty Then fileInfo &= fvi.FileDescription & vbCrLf
                If Not fvi.FileVersion = String.Empty Then fileInfo &= fvi.FileVersion & vbCrLf
                If Not fvi.ProductName = String.Empty Then fileInfo &= fvi.ProductName & vbCrLf
                If Not fvi.CompanyName = String.Empty Then fileInfo &= fvi.CompanyName & vbCrLf
                If Not fvi.Comments = String.Empty Then fileInfo &= fvi.Comments

            Catch ex As Exception
                ' Any failure, such as a path with no readable file, replaces all text gathered so
                ' far.
                fileInfo = "File Information error"
            End Try

            fileInfoLbl.Text = fileInfo
            ' With no task path, the label shows the work mode instead: 1 gives "Working", and any
            ' other value gives "Non Working".
            If task.cat_path = String.Empty Then
                If AppData.Documents(DocId).p_work_mode = 1 Then
                    docLbl.Text = "Working"
                Else
                    docLbl.Text = "Non Working"
                End If
            Else
                docLbl.Text = task.cat_title
            End If
            DocTrackChk.Checked = AppData.Documents(DocId).p_doc_track
            IgnoreDocTxt.Text = AppData.Documents(DocId).p_ignore_docs
            SetInfo()
            ' Selecting an item here raises CatCombo_SelectedValueChanged, which writes the chosen
            ' CatId back into p_cat_no.
            displayCats()
        Catch ex As Exception
            MsgBox("Cannot show Task Canvas navigation because:" & ex.Message)
        End Try
    End Sub

    Private Sub Closebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Closebtn.Click
        ' The doc-tracking fields are copied back before SaveHistoryFile, so the save includes them.
        setDocTracking()
        DataStore.SaveHistoryFile()
        Me.Close()

    End Sub
    Private Sub setDocTracking()
        AppData.Documents(DocId).p_doc_track = DocTrackChk.Checked
        AppData.Documents(DocId).p_ignore_docs = IgnoreDocTxt.Text
    End Sub
    Private Sub displayCats()
        'table for combo 0..n => cat_id 
        ReDim catidReference(AppData.Categories.Length - 1)
        Dim comboIndex As Integer = 0
        CatCombo.Items.Clear()
        For Each cl As AppData.CategoryInfo In AppData.Categories
            CatCombo.Items.Add(cl.Name)
            catidReference(comboIndex) = cl.CatId
            comboIndex += 1
        Next


        If AppData.Documents(DocId).p_cat_no > 0 Then
            Dim cat As AppData.CategoryInfo = AppData.getCat(AppData.Documents(DocId).p_cat_no)
            ' Setting SelectedItem by name picks the first combo entry with an equal name.
            CatCombo.SelectedItem = cat.Name
            showCatColor(cat.RgbColor)

        Else

            ' With no category set, the first category is selected, and the change handler then
            ' stores its CatId in p_cat_no.
            CatCombo.SelectedIndex = 0
        End If

    End Sub
    Private Sub SetInfo()

        Try
            Dim totalTimeToday As String
            Dim totalTime As String
            Dim objcmd As SQLiteCommand = Database.Connection.CreateCommand
            totalTime = String.Empty
            ' SUM over no rows returns NULL, which is shown as "no-time".
            objcmd.CommandText = "SELECT sum(INTERVAL) FROM APPTIME WHERE APP_ID = @APPID"
            objcmd.Parameters.AddWithValue("@APPID", DocId)
            Using row As SQLite.SQLiteDataReader = objcmd.ExecuteReader
                If row.Read Then
                    If row(0) Is System.DBNull.Value Then
                        totalTime = "no-time"
                    Else
                        totalTime = AppData.TimeInterval(CDbl(row(0)))
                    End If
                End If
            End Using
            totalTimeToday = String.Empty
            ' The same command is reused, so @APPID from the first query is still bound and only
            ' @DATE is added. CTIME must be later than today's midnight, as converted by
            ' TimeToDouble.
            objcmd.CommandText = "SELECT sum(INTERVAL) FROM APPTIME WHERE CTIME > @DATE AND APP_ID = @APPID"
            With objcmd.Parameters
                .AddWithValue("@DATE", AppData.TimeToDouble(New DateTime(Now.Year, Now.Month, Now.Day, 0, 0, 0)))
                Using row As SQLite.SQLiteDataReader = objcmd.ExecuteReader
                    If row.Read Then
                        If row(0) Is System.DBNull.Value Then
                            totalTimeToday = "no-time"
                        Else
                            totalTimeToday = AppData.TimeInterval(CDbl(row(0)))
                        End If
                    End If
                End Using
            End With
            objcmd.Dispose()
            ActiveTimeLbl.Text = "Total Time Active: " & totalTime
            ActiveTimetodayLbl.Text = "Total Time Active (Current date): " & totalTimeToday
        Catch ex As Exception
            MsgBox("Cannot finish statistics because:" & ex.Message)
        End Try
    End Sub
    Private Sub updateTitle()
        ' Text that is empty or only spaces leaves the name unchanged. For example, " Foo " is
        ' stored as "Foo", while the label shows the text as typed.
        If Trim(TitleEdit.Text) <> String.Empty Then
            AppData.Documents(DocId).p_name = Trim(TitleEdit.Text)
            TitleLbl.Text = TitleEdit.Text
        End If
        TitleEdit.Visible = False
        TitleLbl.Visible = True
        EditBtn.Text = "Edit"

    End Sub
    Private Sub EditBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditBtn.Click
        ' The button toggles the editor. While it is open, a click goes through updateTitle, which
        ' stores any non-blank text.
        If TitleEdit.Visible Then
            updateTitle()
        Else
            TitleEdit.Visible = True
            TitleLbl.Visible = False
            TitleEdit.Text = TitleLbl.Text
            EditBtn.Text = "Cancel Edit"
            TitleEdit.SelectAll()
            TitleEdit.Focus()
        End If

    End Sub

    Private Sub TitleEdit_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TitleEdit.KeyUp
        If e.KeyCode = Keys.Enter Then
            updateTitle()
        End If
    End Sub
    Private Sub showCatColor(ByVal catColor As Color)
        ' A new bitmap is drawn on each call, and the old image is disposed before it is replaced.
        Dim cbmp As New Bitmap(CatPic.Width, CatPic.Height)
        Using gCol As Graphics = Graphics.FromImage(cbmp)
            Dim cRect As New RectangleF(0, 0, CatPic.Width, CatPic.Height)
            ' Fills the picture with a diagonal gradient from white to the category colour.
            Using g1Brush = New System.Drawing.Drawing2D.LinearGradientBrush(cRect, Color.White, catColor, System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal)
                gCol.FillRectangle(g1Brush, cRect)
            End Using
        End Using
        If CatPic.Image IsNot Nothing Then CatPic.Image.Dispose()
        CatPic.Image = cbmp
    End Sub
    Private Sub CatCombo_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CatCombo.SelectedValueChanged
        If CatCombo.SelectedIndex > -1 Then
            ' The combo position is turned into a CatId through catidReference, so the stored
            ' value follows the Categories order from displayCats.
            AppData.Documents(DocId).p_cat_no = catidReference(CatCombo.SelectedIndex)
            Dim cat = AppData.getCat(AppData.Documents(DocId).p_cat_no)
            showCatColor(cat.RgbColor)
        End If
    End Sub


End Class
