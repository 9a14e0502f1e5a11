' Builds a sprite sheet from a list of image files and previews its frames as an animation. Files
' chosen with the add button or read from a project file go into ListFiles as display text that
' carries the full path. GlueIT reads those paths, loads each file into Layers, and draws them all
' into one grid bitmap, GluitImage, which the save button writes out. While Layers is Nothing no
' glue has run yet, and the scroll, play, save, preview and project-save handlers all return
' early. The scroll bar and Timer1 both show single frames from Layers through DrawLayer.
Imports System.IO
Public Class Main
    ''' <summary>
    ''' Decoded frames in list order, one per ListFiles item, filled by GlueIT; it stays Nothing
    ''' until the first glue, and the handlers test that with TypeName to know whether a sheet
    ''' exists.
    ''' </summary>
    Dim Layers() As Bitmap
    ''' <summary>
    ''' The glued sheet made by GlueIT, which the save button writes and ImagePreview shows.
    ''' </summary>
    Dim GluitImage As Bitmap
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub MenuGluIT_ItemClicked(ByVal sender As System.Object, _
                 ByVal e As ToolStripItemClickedEventArgs) _
                 Handles MenuGluIT.ItemClicked

    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub ScrollPreview_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ScrollPreview.Scroll
        If TypeName(Layers) = "Nothing" Then
            Exit Sub
        End If
        ' Dragging the bar stops playback so the timer does not move on from the frame the user
        ' picked.
        Timer1.Enabled = False
        ' Value only takes the new position after this event, so the frame comes from NewValue.
        DrawLayer(e.NewValue)

    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Multiselect = True
        OpenFileDialog1.Filter = "PNG|*.png|BMP|*.bmp"
        OpenFileDialog1.ShowDialog()
        ' A cancelled dialog leaves FileName as it was cleared above, which is how a cancel is
        ' detected.
        If OpenFileDialog1.FileName = "" Then Exit Sub
        ' SafeFileNames and FileNames run in parallel, so the 1-based counter is shifted down by
        ' one for both.
        For I = 1 To OpenFileDialog1.FileNames.Length
            ' Item text is the file name, 100 spaces, a comma and the full path. GlueIT and
            ' SaveProyect split on the 100 spaces and comma together and read element 1 as the path,
            ' so a comma in the name or the path is kept.
            ListFiles.Items.Add(OpenFileDialog1.SafeFileNames(I - 1) & Space(100) & "," & OpenFileDialog1.FileNames(I - 1))
        Next
    End Sub

    Private Sub GroupBox4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub NumericDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericDelay.ValueChanged
        ' The control's value becomes the tick interval in milliseconds, which sets how long each
        ' frame shows during playback.
        Timer1.Interval = NumericDelay.Value
    End Sub

    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub

    Private Sub ButtonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExit.Click
        End

    End Sub

    Private Sub ButtonGlueIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGlueIT.Click
        Me.GlueIT()
    End Sub


    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ButtonUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUp.Click
        FileMove(0)

    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        If TypeName(Layers) = "Nothing" Then
            Exit Sub
        End If
        SaveFileDialog1.FileName = "Image1"
        SaveFileDialog1.Filter = "PNG|*.png|JPG|*.jpg|BMP|*.bmp"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' FilterIndex counts from 1 in the order of the filter string, so 1, 2 and 3 pick PNG,
        ' JPEG and BMP, and the file is written in that format whatever extension was typed.
        Select Case SaveFileDialog1.FilterIndex
            Case 1
                GluitImage.Save(SaveFileDialog1.FileName, Imaging.ImageFormat.Png)
            Case 2
                GluitImage.Save(SaveFileDialog1.FileName, Imaging.ImageFormat.Jpeg)
            Case 3
                GluitImage.Save(SaveFileDialog1.FileName, Imaging.ImageFormat.Bmp)
        End Select
    End Sub

    Private Sub ButtonDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDown.Click
        FileMove(1)
    End Sub
    ''' <summary>
    ''' Mode 0 moves the selected item up, 1 moves it down and 2 deletes it; nothing moves when no
    ''' item is selected or the item is already at the end it would move past.
    ''' </summary>
    Private Sub FileMove(ByVal mode)
        Dim NewIndex As Long = -1
        If mode = 2 And ListFiles.SelectedIndex <> -1 Then ListFiles.Items.RemoveAt(ListFiles.SelectedIndex) 'Only for Delete
        ' Moving down inserts the copy two places on; with A, B, C and A selected, the insert
        ' gives A, B, A, C, the removal at 0 gives B, A, C, and index 1 is selected.
        If mode = 1 And ListFiles.SelectedIndex <> -1 And ListFiles.SelectedIndex + 1 < ListFiles.Items.Count Then NewIndex = ListFiles.SelectedIndex + 1 + mode 'Down +1/ Up -1
        ' Moving up inserts one place before; with A, B, C and B selected, the insert at 0 gives
        ' B, A, B, C, the removal at 2 gives B, A, C, and index 0 is selected.
        If mode = 0 And ListFiles.SelectedIndex > 0 Then NewIndex = ListFiles.SelectedIndex - 1
        If NewIndex = -1 Then Exit Sub
        ' The insert must come first, while SelectedItem still holds the item being moved. The
        ' removal then takes out the original by the index it had before the insert, one further
        ' on when moving up, as Mono's ListBox does not move SelectedIndex on with the item.
        Dim OldIndex As Integer = ListFiles.SelectedIndex
        ListFiles.Items.Insert(NewIndex, ListFiles.SelectedItem)
        ListFiles.Items.RemoveAt(OldIndex + 1 - mode)
        ListFiles.SelectedIndex = NewIndex - mode
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        ListFiles.Items.Clear()

    End Sub
    Private Sub GlueIT()
        Dim Columns As Double, Rows As Double
        Dim TmpS() As String
        ' With no files, Layers and the sheet keep what the last glue made.
        If ListFiles.Items.Count = 0 Then Exit Sub
        ScrollPreview.Value = 0
        ' The frames of the last glue are released before the new ones are loaded.
        If TypeName(Layers) <> "Nothing" Then
            For Each Layer In Layers
                If Layer IsNot Nothing Then Layer.Dispose()
            Next
        End If
        ReDim Layers(ListFiles.Items.Count - 1)
        For I = 0 To ListFiles.Items.Count - 1
            ' Element 1 of the split is the full path that ButtonAdd or LoadProyect put after the
            ' separator.
            TmpS = Split(ListFiles.Items(I), Space(100) & ",")
            Layers(I) = Bitmap.FromFile(TmpS(1))
        Next
        ' A column count of 4 with 10 files gives Rows = Ceiling(10 / 4) = 3, a 4 by 3 grid with
        ' two empty cells; a count of 0 puts every file in one row.
        If NumericColumns.Value > 0 Then
            Rows = Math.Ceiling(ListFiles.Items.Count / CInt(NumericColumns.Value))
            Columns = CInt(NumericColumns.Value)
        Else
            Rows = 1
            Columns = ListFiles.Items.Count
        End If
        ' Every cell takes the size of the first frame, and each frame is drawn scaled into a cell
        ' of that size, so frames of other sizes are stretched or shrunk to fit.
        GluitImage = New Bitmap(CInt(Columns) * Layers(0).Width, CInt(Rows) * Layers(0).Height)
        Dim GR As Graphics
        GR = Graphics.FromImage(GluitImage)
        Dim CCol As Integer = 0
        Dim CRow As Integer = 0
        Dim AddRow As Integer
        ' Bottom-up order starts in the last row and climbs; with 10 frames in 4 columns, frames 0
        ' to 3 fill row 2, 4 to 7 fill row 1, and 8 and 9 fill row 0.
        If CheckDownUp.Checked = True Then
            CRow = CInt(Rows) - 1
            AddRow = -1
        Else
            AddRow = 1
        End If
        For I = 0 To UBound(Layers)
            GR.DrawImage(Layers(I), New Rectangle(CCol * Layers(0).Width, CRow * Layers(0).Height, Layers(0).Width, Layers(0).Height))
            CCol += 1
            ' After the last column the next frame wraps to column 0 of the next row, one lower or
            ' one higher depending on AddRow.
            If CCol >= CInt(Columns) Then CCol = 0 : CRow += AddRow
        Next
        GR.Dispose()
        ' Str puts a leading space before positive numbers, which spaces out the tile counts in
        ' the title.
        ImagePreview("Preview Image Size = " & GluitImage.Width & " x " & GluitImage.Height & " Tiles = " & Str(Columns) & " x" & Str(CInt(Rows)))
        ' The bar runs from 0 to the last frame index, so its value serves directly as an index
        ' into Layers.
        ScrollPreview.Maximum = UBound(Layers)
        ScrollPreview.Minimum = 0
        GluitImage.MakeTransparent(Color.Transparent)
    End Sub

    Private Sub ButtonPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlay.Click
        If TypeName(Layers) = "Nothing" Then Exit Sub
        Timer1.Enabled = True

    End Sub

    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click
        Timer1.Enabled = False

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        DrawLayer(ScrollPreview.Value)
        ' The current frame is drawn first and the bar then advances, wrapping from the last frame
        ' back to 0 so playback loops.
        If ScrollPreview.Value >= ScrollPreview.Maximum Then ScrollPreview.Value = 0 Else ScrollPreview.Value += 1

    End Sub
    Private Sub DrawLayer(ByVal LayerIndex)
        If TypeName(Layers) = "Nothing" Then Exit Sub
        Dim GM As Graphics
        ' Drawing goes onto the control's surface rather than into its Image, so a repaint of
        ' PicturePreview clears it until the next call.
        GM = PicturePreview.CreateGraphics
        ' The alpha grid is painted first over a fixed 256 by 256 area, so transparent parts of
        ' the frame show the grid instead of the previous frame.
        GM.DrawImage(PictureAlphaGrid.Image, New Rectangle(0, 0, 256, 256))
        GM.DrawImage(Layers(LayerIndex), New Rectangle(0, 0, Layers(0).Width, Layers(0).Height))
        GM.Dispose()
        ' LayerIndex is 0-based, so the tooltip shows 1 for the first frame.
        ToolTip1.SetToolTip(PicturePreview, "Frame " & LayerIndex + 1)
    End Sub

    Private Sub ButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDel.Click
        FileMove(2)

    End Sub
    Private Sub ImagePreview(ByVal DText)

        If TypeName(Layers) = "Nothing" Then Exit Sub
        ' The picture box is sized to the sheet and the form's client area then to the picture
        ' box, so the window fits the sheet at full size.
        FormPreview.PictureResult.Image = GluitImage
        FormPreview.PictureResult.Width = GluitImage.Width
        FormPreview.PictureResult.Height = GluitImage.Height
        FormPreview.ClientSize = FormPreview.PictureResult.ClientSize
        FormPreview.StartPosition = FormStartPosition.CenterScreen
        FormPreview.Text = DText
        FormPreview.Show()
    End Sub
    Private Sub PreviewGluedImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewGluedImageToolStripMenuItem.Click
        ImagePreview("Preview")

    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        About.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End

    End Sub

    Private Sub LoadProyectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadProyectToolStripMenuItem.Click
        OpenFileDialog1.Filter = "Glue IT Proyect|*.gprj"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName = "" Then Exit Sub
        LoadProyect(OpenFileDialog1.FileName)

    End Sub
    Private Sub LoadProyect(ByVal FileName)
        '***Load File With My Commands ****
        Dim GetFiles() As String
        Dim fileReader As String
        ' The project file holds one full path per line, as SaveProyect writes it.
        fileReader = My.Computer.FileSystem.ReadAllText(FileName)
        GetFiles = Split(fileReader, vbNewLine)
        ListFiles.Items.Clear()
        Dim fn As FileInfo
        ' The loop stops one short of the last split element because SaveProyect ends every path
        ' with a line break, leaving nothing after the final one.
        For I = 0 To UBound(GetFiles) - 1
            fn = New FileInfo(GetFiles(I))
            ' The item is rebuilt in the same name, 100 spaces, comma and path form that ButtonAdd
            ' uses, so GlueIT and SaveProyect can split it again.
            ListFiles.Items.Add(fn.Name & Space(100) & "," & GetFiles(I))
        Next
    End Sub
    Private Sub SaveProyect(ByVal FileName)
        Dim TmpS(1) As String
        Dim SaveString As String = ""
        For I = 0 To ListFiles.Items.Count - 1
            TmpS = Split(ListFiles.Items(I), Space(100) & ",")
            SaveString = SaveString & TmpS(1) & vbNewLine
        Next
        ' False overwrites any existing file instead of appending to it.
        My.Computer.FileSystem.WriteAllText(FileName, SaveString, False)
    End Sub
    Private Sub SaveProyectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveProyectToolStripMenuItem.Click
        ' Saving needs a glue to have run, although the file written holds only the list's paths.
        If TypeName(Layers) = "Nothing" Then
            Exit Sub
        End If
        SaveFileDialog1.Filter = "Glue IT Proyect|*.gprj"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        SaveProyect(SaveFileDialog1.FileName)
    End Sub

    Private Sub ScrollPreview_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScrollPreview.ValueChanged
        ' Both numbers are shown 1-based; with Value 0 and Maximum 9 the tooltip reads 1 : 10.
        ToolTip1.SetToolTip(ScrollPreview, ScrollPreview.Value + 1 & " : " & ScrollPreview.Maximum + 1)

    End Sub

    Private Sub NewProyectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewProyectToolStripMenuItem.Click
        ListFiles.Items.Clear()
    End Sub
End Class
