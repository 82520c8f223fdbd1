' Edits the shared AppData.Categories array through a list box. PopulateList rebuilds the list
' from the array and reselects an item by CatId. Selecting an item loads its name and color into
' CatTxt and a gradient preview. SaveCat writes those fields back to the entry matching SelCatId
' and persists them through DataStore.SaveHistoryFile. New categories get the id after MaxCatId
' and a random color, and closing the form saves pending text while SaveBtn is enabled.
Imports System.Drawing.Drawing2D

Public Class CatsFrm

    ''' <summary>
    ''' CatId of the item last selected; it stays -1 until a selection, and then SaveCat matches no
    ''' entry.
    ''' </summary>
    Dim SelCatId As Integer = -1
    Dim MaxCatId As Integer = -1
    Private rnd As New Random()

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub CatsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateList(0)
        ' Disabled after PopulateList because selecting item 0 fills CatTxt, and its TextChanged
        ' handler would otherwise leave SaveBtn enabled.
        SaveBtn.Enabled = False

        Me.Icon = My.Forms.TaskCanvasMainFrm.GteModuleLogo.Icon
    End Sub
    ''' <summary>
    ''' With the default SelId of -1, or an id not in the list, no item ends up selected.
    ''' </summary>
    Private Sub PopulateList(Optional ByVal SelId As Integer = -1)
        Dim I As Integer

        If AppData.Categories Is Nothing Then
            Return
        End If

        ListBox1.Items.Clear()

        Dim Cat As AppData.CategoryInfo

        For Each Cat In AppData.Categories
            ListBox1.Items.Add(Cat)

            ' MaxCatId only ever rises to the highest CatId seen, so a new category's id is one
            ' past the current maximum.
            If (Cat.CatId > MaxCatId) Then
                MaxCatId = Cat.CatId
            End If
        Next

        For I = 0 To ListBox1.Items.Count - 1
            Dim Cat2 As AppData.CategoryInfo
            Cat2 = CType(ListBox1.Items.Item(I), AppData.CategoryInfo)
            If Cat2.CatId = SelId Then
                ListBox1.SelectedIndex = I
                Exit For
            End If
        Next

    End Sub

    Private Sub AddCatBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCatBtn.Click

        If (AppData.Categories Is Nothing) Then
            ReDim AppData.Categories(0)
        Else
            ReDim Preserve AppData.Categories(AppData.Categories.Length)
        End If

        Dim Cat As New AppData.CategoryInfo
        ' For example, ids 0, 1 and 4 give MaxCatId 4, so the new category is 5 and is named "New
        ' Cat 5". With no categories MaxCatId is still -1, so the first id is 0.
        Cat.CatId = MaxCatId + 1
        Cat.Name = "New Cat " + CStr(Cat.CatId)
        Cat.RgbColor = RandomRGBColor()
        AppData.Categories(AppData.Categories.Length - 1) = Cat

        ' Lists and selects the new entry so it can be renamed at once; the array is only written
        ' to disk by a later SaveCat.
        PopulateList(Cat.CatId)
    End Sub
    Public Function RandomRGBColor() As Color
        Return Color.FromArgb(255, rnd.Next(0, 255), rnd.Next(0, 255), rnd.Next(0, 255))
    End Function
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim Cat As AppData.CategoryInfo = CType(ListBox1.SelectedItem, AppData.CategoryInfo)
        CatTxt.Text = Cat.Name
        CatPic.BackColor = Cat.RgbColor
        ' Setting CatTxt.Text above fires CatTxt_TextChanged, so a non-empty name enables SaveBtn.
        MakeBitmap(Cat.RgbColor)
        SelCatId = Cat.CatId
    End Sub

    Private Sub CloseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBtn.Click
        ' When the name is blank, SaveCat shows its warning but the form still closes.
        If SaveBtn.Enabled Then
            SaveCat()

        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Draws a diagonal white-to-color gradient the size of CatPic and disposes the previous image
    ''' before replacing it.
    ''' </summary>
    Private Sub MakeBitmap(ByVal catColor As Color)

        Dim MapImage As New Bitmap(CatPic.Width, CatPic.Height)

        Using MapGraphics As Graphics = Graphics.FromImage(MapImage)

            Dim rectF1 As New RectangleF(0, 0, CatPic.Width, CatPic.Height)
            Using LinearBrush As New  _
              Drawing2D.LinearGradientBrush(rectF1, Color.White, catColor, _
              Drawing2D.LinearGradientMode.BackwardDiagonal)
                MapGraphics.FillRectangle(LinearBrush, rectF1)
            End Using
        End Using

        If CatPic.Image IsNot Nothing Then CatPic.Image.Dispose()
        CatPic.Image = MapImage
    End Sub

    Private Sub SelCol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelCol.Click
        Dim MyDialog As New ColorDialog()
        MyDialog.AllowFullOpen = True
        ' Allows the user to get help. (The default is false.)
        MyDialog.ShowHelp = True
        ' Sets the initial color to the current category color.
        MyDialog.Color = CatPic.BackColor

        MyDialog.AnyColor = True
        MyDialog.FullOpen = True

        ' Update the category color if the user clicks OK
        If MyDialog.ShowDialog() = DialogResult.OK Then
            CatPic.BackColor = MyDialog.Color
            MakeBitmap(MyDialog.Color)
            ' The chosen color is saved at once, and SaveCat takes it from CatPic.BackColor.
            SaveCat()
        End If

    End Sub
    Private Sub SaveCat()
        ' Whitespace-only text enables SaveBtn in CatTxt_TextChanged but is rejected here after
        ' Trim.
        If Trim(CatTxt.Text) = String.Empty Then
            MsgBox("Must have some description; will not save blank rows.")
        Else
            If AppData.Categories IsNot Nothing Then
                Dim I As Integer
                For I = 0 To AppData.Categories.Length - 1
                    If AppData.Categories(I).CatId = SelCatId Then
                        AppData.Categories(I).Name = Trim(CatTxt.Text)
                        AppData.Categories(I).RgbColor = CatPic.BackColor
                        PopulateList(SelCatId)
                        Exit For
                    End If
                Next
            End If

            ' PopulateList rebuilt the sorted list and selected the saved category again by its id,
            ' which reloads CatTxt and CatPic from that item.
            DataStore.SaveHistoryFile()
        End If

        ' Runs on both branches, so a rejected blank name also disables SaveBtn.
        SaveBtn.Enabled = False

    End Sub

    Private Sub SaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBtn.Click
        SaveCat()

    End Sub

    Private Sub CatTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CatTxt.TextChanged
        If Not CatTxt.Text = String.Empty Then
            SaveBtn.Enabled = True
        Else
            SaveBtn.Enabled = False
        End If
    End Sub

End Class
