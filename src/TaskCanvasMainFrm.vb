Imports System.Data.SQLite

''' <summary>
''' The main window: the applications that are not hidden, with their total times, and the menu
''' that opens every dialog.
''' </summary>
Public Class TaskCanvasMainFrm
    Private pop As New InfoPop
    Private popItem As ListViewItem

    Private Sub TaskCanvasMainFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Image 0 is the fallback for an application whose icon cannot be had.
        AppImageList.Images.Add(New Bitmap(16, 16))
        pop.Owner = Me
        If AppData.startup_minimized Then
            Me.WindowState = FormWindowState.Minimized
        End If
        poll_timer.Interval = AppData.canvas_update_rate * 1000
        poll_timer.Start()
        RefreshList()
    End Sub

    ''' <summary>
    ''' Lists the applications that are not hidden, each keyed by its id, with its total time from
    ''' APPTIME.
    ''' </summary>
    Public Sub RefreshList()
        Dim times As New Dictionary(Of Integer, Double)
        Using cmd As SQLiteCommand = Database.Connection.CreateCommand
            cmd.CommandText = "SELECT APP_ID, sum(INTERVAL) FROM APPTIME GROUP BY APP_ID"
            Using row As SQLiteDataReader = cmd.ExecuteReader
                While row.Read
                    times(CInt(row(0))) = CDbl(row(1))
                End While
            End Using
        End Using

        AppList.BeginUpdate()
        AppList.Items.Clear()
        For i As Integer = 1 To AppData.Documents.Length - 1
            ' An id with no application in the database has no name.
            If AppData.Documents(i).p_name IsNot Nothing AndAlso AppData.Documents(i).p_hidden = 0 Then
                Dim key As String = i.ToString
                If Not AppImageList.Images.ContainsKey(key) Then
                    Try
                        AppImageList.Images.Add(key, System.Drawing.Icon.ExtractAssociatedIcon(AppData.Documents(i).p_path))
                    Catch ex As Exception
                        ' No icon for this path: the item shows image 0.
                    End Try
                End If
                Dim item As ListViewItem = AppList.Items.Add(key, AppData.Documents(i).p_name, key)
                If Not AppImageList.Images.ContainsKey(key) Then item.ImageIndex = 0
                If times.ContainsKey(i) Then
                    item.SubItems.Add(AppData.TimeInterval(times(i)))
                Else
                    item.SubItems.Add("no-time")
                End If
                item.Tag = i
            End If
        Next
        AppList.EndUpdate()
    End Sub

    Private Sub poll_timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles poll_timer.Tick
        RefreshList()
    End Sub

    Private Sub AppList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AppList.DoubleClick
        If AppList.SelectedItems.Count > 0 Then
            pop.Hide()
            Using fr As New AppInfoFrm
                fr.DocId = CInt(AppList.SelectedItems(0).Tag)
                fr.ShowDialog(Me)
            End Using
            RefreshList()
        End If
    End Sub

    Private Sub AppList_ItemMouseHover(ByVal sender As Object, ByVal e As ListViewItemMouseHoverEventArgs) Handles AppList.ItemMouseHover
        Dim id As Integer = CInt(e.Item.Tag)
        popItem = e.Item
        pop.ProgLbl.Text = AppData.Documents(id).p_name
        pop.ProgIcon.Image = AppImageList.Images(e.Item.ImageKey)
        If pop.ProgIcon.Image Is Nothing Then pop.ProgIcon.Image = AppImageList.Images(0)
        pop.TimeLbl.Text = e.Item.SubItems(1).Text
        pop.DocLbl.Text = AppData.Documents(id).p_path
        pop.Location = Cursor.Position + New Size(16, 16)
        pop.Show()
        pop.PerformLayout()
    End Sub

    Private Sub AppList_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles AppList.MouseMove
        If pop.Visible AndAlso AppList.GetItemAt(e.X, e.Y) IsNot popItem Then pop.Hide()
    End Sub

    Private Sub AppList_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AppList.MouseLeave
        pop.Hide()
    End Sub

    Private Sub ExportMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportMenuItem.Click
        ' Its Close only hides it, so the same instance is shown again.
        My.Forms.ExportFrm.Show()
    End Sub

    Private Sub CategoriesMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CategoriesMenuItem.Click
        Using fr As New CatsFrm
            fr.ShowDialog(Me)
        End Using
    End Sub

    Private Sub OptionsMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionsMenuItem.Click
        Using fr As New OptionsFrm
            fr.ShowDialog(Me)
        End Using
        ' Unhide has changed the list.
        RefreshList()
    End Sub

    Private Sub AboutMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutMenuItem.Click
        Using fr As New AboutForm
            fr.ShowDialog(Me)
        End Using
    End Sub

    Private Sub ExitMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' OptionsFrm applies options without saving them, so they are saved here.
    ''' </summary>
    Private Sub TaskCanvasMainFrm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        DataStore.SaveHistoryFile()
    End Sub
End Class
