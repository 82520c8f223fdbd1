' Exports activity rows from the SQLite database to a CSV file the user picks, limited to the date
' range chosen on the form. The Load handler takes the main form's icon, Close only hides the
' form, and the CSV button runs expCSV, which does all the work. expCSV checks the license value,
' widens the dates to whole days, writes a header, and writes one quoted line per matching row in
' start-time order. It uses the shared Database.Connection but does not open or close it.
Imports System.Data.SQLite
Imports System.IO
Imports System.Text

Public Class ExportFrm
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub ExportFrm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Forms.TaskCanvasMainFrm.Icon
    End Sub

    Private Sub CloseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBtn.Click
        ' Hiding rather than closing keeps the instance, so the dates and check boxes keep their
        ' values the next time the form is shown.
        Me.Hide()
    End Sub

    Private Sub CsvButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CsvButton.Click
        expCSV()
    End Sub
    Private Sub expCSV()
        ' Unless AppData.LicenseCode equals 499 exactly, the method shows the message and writes
        ' nothing.
        If AppData.LicenseCode <> 499 Then
            MsgBox("You need to first open a task canvas project to export files.", MsgBoxStyle.Information, strTcName)
            Exit Sub
        End If

        Dim fout As New StringBuilder

        ' bExpFore adds a FOREGROUND column, and bExpDoc widens the query. Both are read once,
        ' before any work starts.
        Dim bExpFore As Boolean = Me.ExpDocChk.Checked
        Dim bExpDoc As Boolean = Me.ExpForeChk.Checked
        ' Declared here so that Finally can release whatever a failure leaves open.
        Dim fStream As StreamWriter = Nothing
        Dim cmdSelect As SQLiteCommand = Nothing
        Dim actRdr As SQLiteDataReader = Nothing

        Try
            Dim fdtFrom As DateTime = ExpDtFrom.Value
            Dim fdtTo As DateTime = ExpDtTo.Value
            ' This check runs before the save dialog, so a bad range never creates a file.
            If fdtFrom > fdtTo Then
                MsgBox("Your starting date is after your ending date.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' Widens the range to whole days: a From of 5 Mar 14:30 becomes 5 Mar 00:00:00, and a
            ' To of 7 Mar 09:10 becomes 7 Mar 23:59:59.
            fdtFrom = New DateTime(fdtFrom.Year, fdtFrom.Month, fdtFrom.Day, 0, 0, 0)
            fdtTo = New DateTime(fdtTo.Year, fdtTo.Month, fdtTo.Day, 23, 59, 59)
            Dim dblTmFrom As Double = AppData.TimeToDouble(fdtFrom)
            Dim dblTmTo As Double = AppData.TimeToDouble(fdtTo)


            Dim csvFilePath As String
            With SaveFileDialog1
                .Filter = "Comma-Separated File (*.csv) | *.csv"
                .OverwritePrompt = True
                .CheckPathExists = True
                If (.ShowDialog = Windows.Forms.DialogResult.Cancel) Then Exit Sub
                csvFilePath = .FileName
            End With
            If csvFilePath = String.Empty Then Exit Sub
            Dim cnt As Integer = 0

            fStream = My.Computer.FileSystem.OpenTextFileWriter(csvFilePath, False)
            Me.Cursor = Cursors.WaitCursor
            Dim theQuote As String = Chr(34)
            Dim theDelim As String = ","
            ' Every field is quoted and followed by a comma, including the last one. The header
            ' columns line up with the data columns, including the optional FOREGROUND.
            fout.Append(theQuote & "Start-Time" & theQuote & theDelim)
            fout.Append(theQuote & "End-Time" & theQuote & theDelim)
            fout.Append(theQuote & "URL" & theQuote & theDelim)
            fout.Append(theQuote & "WHO" & theQuote & theDelim)
            fout.Append(theQuote & "CATEGORY" & theQuote & theDelim)
            If bExpFore Then
                fout.Append(theQuote & "FOREGROUND" & theQuote & theDelim)
            End If
            fStream.WriteLine(fout.ToString)
            cmdSelect = Database.Connection.CreateCommand
            Dim strSQL As String = "SELECT * FROM " & strPnlActivities & " WHERE"
            ' A row matches when its start or its end falls inside the range. A row that starts
            ' before the range and ends after it matches neither test.
            strSQL = strSQL & "(" & strNStartTime & ">=@tmFrom AND " & strNStartTime & "<=@tmTo" & _
                ") OR (" & strNEndTime & ">=@tmFrom AND " & strNEndTime & "<=@tmTo)"
            ' With bExpDoc set, rows whose group id column equals 2 are added whatever their
            ' times.
            If bExpDoc Then strSQL = strSQL & " OR " & strNDdeGrpId & "=2"
            strSQL = strSQL & " ORDER BY " & strNStartTime
            cmdSelect.CommandText = strSQL
            cmdSelect.Parameters.AddWithValue("@tmFrom", dblTmFrom)
            cmdSelect.Parameters.AddWithValue("@tmTo", dblTmTo)
            actRdr = cmdSelect.ExecuteReader()
            While actRdr.Read
                fout = New StringBuilder
                ' The end time is computed as start plus duration, not read from the end-time
                ' column.
                fout.Append(theQuote & CStr(AppData.DoubleToTime(CInt(actRdr(strNStartTime)))) & theQuote & theDelim)
                fout.Append(theQuote & CStr(AppData.DoubleToTime(CInt(actRdr(strNStartTime)) + CInt(actRdr(strNDuration)))) & theQuote & theDelim)
                ' Embedded quotes are doubled, so the title He said "hi" is written as "He said
                ' ""hi""".
                fout.Append(theQuote & Replace(CStr(actRdr(strNTitle)), theQuote, theQuote & theQuote) & theQuote & theDelim)
                If CBool(actRdr(strNWheStarted)) Then
                    fout.Append(theQuote & "You" & theQuote & theDelim)
                Else
                    fout.Append(theQuote & "Auto" & theQuote & theDelim)
                End If
                ' The category name is looked up by pen number. A number outside
                ' AppData.Categories throws and ends in Catch.
                fout.Append(theQuote & Replace(AppData.Categories(CInt(actRdr(strNPenNo))).Name, theQuote, theQuote & theQuote) & theQuote & theDelim)
                If bExpFore Then
                    ' A NULL foreground value is written as an empty quoted field, which keeps the
                    ' columns aligned.
                    If actRdr(strNForeground) Is System.DBNull.Value Then
                        fout.Append(theQuote & theQuote & theDelim)
                    Else
                        fout.Append(theQuote & Replace(CStr(actRdr(strNForeground)), theQuote, theQuote & theQuote) & theQuote & theDelim)
                    End If
                End If

                fStream.WriteLine(fout.ToString)
                ' cnt counts data rows only; the header is not included.
                cnt = cnt + 1
            End While
            actRdr.Close()
            cmdSelect.Dispose()

            fStream.Close()
            ' Setting fStream to Nothing stops Finally from closing it a second time.
            fStream = Nothing
            MsgBox(cnt & " rows exported to file: " & csvFilePath, MsgBoxStyle.Information)
        Catch ex As Exception
            ' Finally still closes the writer, so the lines written before the failure stay in the
            ' file.
            MsgBox("Export to csv failed: " & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            If actRdr IsNot Nothing Then actRdr.Close()
            If cmdSelect IsNot Nothing Then cmdSelect.Dispose()
            If fStream IsNot Nothing Then fStream.Close()
        End Try
        ' Early exits inside Try skip this line, but they all happen before the wait cursor is
        ' set.
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
