Imports System.IO
Imports System.Reflection
Imports Xunit

' Drives Main as the program creates it; its controls and handlers are reached by reflection.
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' Lets Part and Run reach private and shared members as well as public ones.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
    ''' <summary>
    ''' xUnit builds a new instance of this class for each fact, so every test gets its own Main,
    ''' list and frame folder.
    ''' </summary>
    Private ReadOnly Form As New Main
    ' The comma in the folder's name checks that a path is read whole from a list item.
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ", frames")
    ' The side of a frame, large enough that no window is held at a minimum width.
    Private Const Side As Integer = 64

    ' The program's start enables visual styles before its first form; under Mono, creating a
    ' form first now and then fails to open the display.
    Shared Sub New()
        Application.EnableVisualStyles()
    End Sub

    Public Sub New()
        Directory.CreateDirectory(Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        ' Clears the default FormPreview instance so the next test reads a new window, not one
        ' this test left shown or closed.
        Forms.GetType().GetProperty("FormPreview").SetValue(Forms, Nothing)
        ' Deletes the folder with every frame and project file a test wrote.
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Tries a property first and then a field of that name; a name that is neither ends in an
    ''' exception.
    ''' </summary>
    Private Shared Function Part(ByVal Owner As Object, ByVal Name As String) As Object
        Dim P = Owner.GetType().GetProperty(Name, Flags)
        If P IsNot Nothing Then Return P.GetValue(Owner)
        Return Owner.GetType().GetField(Name, Flags).GetValue(Owner)
    End Function

    Private Sub Run(ByVal Name As String, ByVal ParamArray Args() As Object)
        GetType(Main).GetMethod(Name, Flags).Invoke(Form, Args)
    End Sub

    Private Sub Click(ByVal Handler As String)
        ' Passes a Nothing sender and EventArgs.Empty, which are the arguments an event handler
        ' takes.
        Run(Handler, Nothing, EventArgs.Empty)
    End Sub

    Private ReadOnly Property List As ListBox
        Get
            Return Part(Form, "ListFiles")
        End Get
    End Property

    Private Function Items() As String()
        ' Every item is cast to String, so a list holding anything else makes this throw.
        Return List.Items.Cast(Of String).ToArray()
    End Function

    ' My.Forms of the program, which holds the default instance FormPreview.
    Private ReadOnly Property Forms As Object
        Get
            ' My.MyProject belongs to the program's assembly, so it is found by its full name;
            ' Forms is shared, hence the Nothing target.
            Return GetType(Main).Assembly.GetType("GlueIT.My.MyProject").GetProperty("Forms", Flags).GetValue(Nothing)
        End Get
    End Property

    Private Function Preview() As Form
        Return Part(Forms, "FormPreview")
    End Function

    ' Writes a square PNG frame of one colour and adds it to the list in the Add button's format.
    Private Function AddFrame(ByVal Colour As Color, Optional ByVal Size As Integer = Side) As String
        ' Prefixing the current item count keeps names unique when a colour repeats, e.g. a third
        ' red frame becomes "2Red.png".
        Dim File = Path.Combine(Folder, List.Items.Count & Colour.Name & ".png")
        Using B As New Bitmap(Size, Size)
            Using G = Graphics.FromImage(B)
                G.Clear(Colour)
                ' A frame of another size gets a green top-left quarter, to show how it is scaled.
                If Size <> Side Then G.FillRectangle(Brushes.Lime, 0, 0, Size \ 2, Size \ 2)
            End Using
            B.Save(File, Imaging.ImageFormat.Png)
        End Using
        ' Item text is the file name, 100 spaces, a comma and the full path, and that path holds a
        ' second comma from the folder's name.
        List.Items.Add(Path.GetFileName(File) & Space(100) & "," & File)
        Return File
    End Function

    ''' <summary>
    ''' Appends one frame per colour after any frames already listed, sets the column count and
    ''' direction, clicks Glue IT and returns the GluitImage member; with no colours it glues only
    ''' the frames already listed.
    ''' </summary>
    Private Function Glue(ByVal Columns As Integer, ByVal DownUp As Boolean, ByVal ParamArray Colours() As Color) As Bitmap
        For Each C In Colours
            AddFrame(C)
        Next
        CType(Part(Form, "NumericColumns"), NumericUpDown).Value = Columns
        CType(Part(Form, "CheckDownUp"), CheckBox).Checked = DownUp
        Click("ButtonGlueIT_Click")
        Return Part(Form, "GluitImage")
    End Function

    ' The centre pixel of a cell of the sheet.
    Private Shared Function Cell(ByVal Sheet As Bitmap, ByVal Col As Integer, ByVal Row As Integer) As Integer
        ' E.g. column 1, row 2 reads pixel (96, 160), as 1 * 64 + 32 = 96 and 2 * 64 + 32 = 160.
        Return Sheet.GetPixel(Col * Side + Side \ 2, Row * Side + Side \ 2).ToArgb()
    End Function

    <Fact>
    Public Sub StartCreatesMainWithItsResources()
        Dim AppType = GetType(Main).Assembly.GetType("GlueIT.My.MyApplication")
        ' True allows the non-public constructor; OnCreateMainForm is then called as the program's
        ' start calls it.
        Dim App = Activator.CreateInstance(AppType, True)
        AppType.GetMethod("OnCreateMainForm", Flags).Invoke(App, Nothing)
        Dim Started As Form = AppType.GetProperty("MainForm", Flags).GetValue(App)
        Assert.IsType(Of Main)(Started)
        Dim Grid As Bitmap = CType(Part(Started, "PictureAlphaGrid"), PictureBox).Image
        ' The checker image must have loaded: white at its corner, another colour eight pixels
        ' along.
        Assert.Equal(Color.White.ToArgb(), Grid.GetPixel(0, 0).ToArgb())
        Assert.NotEqual(Grid.GetPixel(0, 0), Grid.GetPixel(8, 0))
        Assert.Equal(16, Started.Icon.Width)
        Started.Dispose()
    End Sub

    <Fact>
    Public Sub MoveDeleteAndClearEditTheList()
        List.Items.AddRange({"A", "B", "C"})
        List.SelectedIndex = 1
        ' "B" moves above "A" and the selection follows it to index 0.
        Click("ButtonUp_Click")
        Assert.Equal({"B", "A", "C"}, Items())
        Assert.Equal(0, List.SelectedIndex)
        ' Up at the top does nothing, so the Down that follows restores A, B, C.
        Click("ButtonUp_Click")
        Click("ButtonDown_Click")
        Assert.Equal({"A", "B", "C"}, Items())
        Assert.Equal(1, List.SelectedIndex)
        List.SelectedIndex = 0
        Click("ButtonDown_Click")
        Assert.Equal({"B", "A", "C"}, Items())
        Assert.Equal(1, List.SelectedIndex)
        List.SelectedIndex = 2
        ' Down on the last item leaves the list unchanged.
        Click("ButtonDown_Click")
        Assert.Equal({"B", "A", "C"}, Items())
        ' With nothing selected, Up, Down and Del all leave the list alone.
        List.SelectedIndex = -1
        Click("ButtonUp_Click")
        Click("ButtonDown_Click")
        Click("ButtonDel_Click")
        Assert.Equal({"B", "A", "C"}, Items())
        List.SelectedIndex = 1
        Click("ButtonDel_Click")
        Assert.Equal({"B", "C"}, Items())
        Click("ButtonClear_Click")
        Assert.Empty(Items())
        List.Items.Add("A")
        Click("NewProyectToolStripMenuItem_Click")
        Assert.Empty(Items())
    End Sub

    <Fact>
    Public Sub GlueFillsRowsInOrderAndShowsThePreview()
        Click("PreviewGluedImageToolStripMenuItem_Click")
        Assert.False(Preview().Visible)
        Dim Sheet = Glue(2, False, Color.Red, Color.Blue, Color.Yellow, Color.Cyan, Color.Magenta)
        ' Five frames in two columns need three rows: 2 * 64 by 3 * 64.
        Assert.Equal(New Size(128, 192), Sheet.Size)
        Assert.Equal({Color.Red.ToArgb(), Color.Blue.ToArgb(), Color.Yellow.ToArgb(), Color.Cyan.ToArgb(), Color.Magenta.ToArgb()},
                     {Cell(Sheet, 0, 0), Cell(Sheet, 1, 0), Cell(Sheet, 0, 1), Cell(Sheet, 1, 1), Cell(Sheet, 0, 2)})
        ' The unused last cell stays fully transparent, whose ARGB value is 0.
        Assert.Equal(0, Cell(Sheet, 1, 2))
        ' The title has two spaces before the column count.
        Assert.Equal("Preview Image Size = 128 x 192 Tiles =  2 x 3", Preview().Text)
        Assert.Equal(New Size(128, 192), Preview().ClientSize)
        Assert.True(Preview().Visible)
        ' Preview Glued Image opens the window again once it was closed.
        Preview().Close()
        Click("PreviewGluedImageToolStripMenuItem_Click")
        ' Reopening from the menu gives the plain title but still shows the same sheet object.
        Assert.Equal("Preview", Preview().Text)
        Assert.Same(Sheet, CType(Part(Preview(), "PictureResult"), PictureBox).Image)
    End Sub

    <Fact>
    Public Sub GlueDownToUpStartsAtTheBottomRow()
        ' Three frames in two columns fill two rows, and the first row of frames lands on the
        ' bottom row.
        Dim Sheet = Glue(2, True, Color.Red, Color.Blue, Color.Yellow)
        Assert.Equal({Color.Red.ToArgb(), Color.Blue.ToArgb(), Color.Yellow.ToArgb()},
                     {Cell(Sheet, 0, 1), Cell(Sheet, 1, 1), Cell(Sheet, 0, 0)})
        ' The top row's second cell is left empty.
        Assert.Equal(0, Cell(Sheet, 1, 0))
    End Sub

    <Fact>
    Public Sub GlueWithNoColumnsMakesOneRowAndScalesOtherSizes()
        AddFrame(Color.Red)
        AddFrame(Color.Blue, 2 * Side)
        ' Zero columns put all three frames in one row, so the sheet is 3 * 64 wide and 64 high.
        Dim Sheet = Glue(0, False, Color.Yellow)
        Assert.Equal(New Size(3 * Side, Side), Sheet.Size)
        Assert.Equal(Color.Red.ToArgb(), Cell(Sheet, 0, 0))
        ' The 128-pixel frame is scaled into its 64-pixel cell, so its green quarter covers x 64
        ' to 96 and y 0 to 32.
        Assert.Equal(Color.Lime.ToArgb(), Sheet.GetPixel(Side + 5, 5).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), Sheet.GetPixel(2 * Side - 5, Side - 5).ToArgb())
        Assert.Equal(Color.Yellow.ToArgb(), Cell(Sheet, 2, 0))
    End Sub

    <Fact>
    Public Sub GlueOnAnEmptyListDoesNothing()
        Click("ButtonGlueIT_Click")
        ' Layers stays Nothing when the list is empty.
        Assert.Null(Part(Form, "Layers"))
        Assert.False(Preview().Visible)
    End Sub

    <Fact>
    Public Sub PlayWalksTheFramesAndStops()
        Dim Timer As Timer = Part(Form, "Timer1")
        Dim Scroll As HScrollBar = Part(Form, "ScrollPreview")
        Dim Tip As ToolTip = Part(Form, "ToolTip1")
        Dim Box = Part(Form, "PicturePreview")
        Click("ButtonPlay_Click")
        ' Play with nothing glued leaves the timer off.
        Assert.False(Timer.Enabled)
        Glue(0, False, Color.Red, Color.Blue, Color.Yellow)
        CType(Part(Form, "NumericDelay"), NumericUpDown).Value = 120
        ' Changing the delay control sets the timer's interval.
        Assert.Equal(120, Timer.Interval)
        Click("ButtonPlay_Click")
        Assert.True(Timer.Enabled)
        Dim Shown As New List(Of String)
        For I = 1 To 4
            Click("Timer1_Tick")
            Shown.Add(Tip.GetToolTip(Box))
        Next
        ' After the third frame the next tick wraps back to frame 1.
        Assert.Equal({"Frame 1", "Frame 2", "Frame 3", "Frame 1"}, Shown)
        ' The frame is drawn at its own size over the checker image, stretched to the box.
        Form.Show()
        ' Lets the shown form paint before the screen is copied, so this part needs a visible
        ' desktop with nothing over the box.
        Application.DoEvents()
        Click("Timer1_Tick")
        Dim Shot As New Bitmap(256, 256)
        Using G = Graphics.FromImage(Shot)
            G.CopyFromScreen(Box.PointToScreen(Point.Empty), Point.Empty, Shot.Size)
        End Using
        Assert.Equal(Color.Blue.ToArgb(), Shot.GetPixel(Side - 5, Side - 5).ToArgb())
        ' Past the 64-pixel frame the checker shows through: white at x 74 and silver (192, 192,
        ' 192) at x 104.
        Assert.Equal({Color.White.ToArgb(), Color.FromArgb(192, 192, 192).ToArgb()}, {Shot.GetPixel(Side + 10, 10).ToArgb(), Shot.GetPixel(Side + 40, 10).ToArgb()})
        Click("ButtonStop_Click")
        Assert.False(Timer.Enabled)
        Click("ButtonPlay_Click")
        Scroll.Value = 2
        ' Moving the scroll bar stops playback and shows the frame at that index, so value 2 is
        ' "Frame 3".
        Run("ScrollPreview_Scroll", Scroll, New ScrollEventArgs(ScrollEventType.ThumbPosition, 2))
        Assert.False(Timer.Enabled)
        Assert.Equal("Frame 3", Tip.GetToolTip(Box))
    End Sub

    <Fact>
    Public Sub ProjectFileRebuildsTheSameList()
        Dim Files = {AddFrame(Color.Red), AddFrame(Color.Blue)}
        Dim Before = Items()
        Dim Sheet = Glue(1, False)
        Dim Project = Path.Combine(Folder, "frames.gprj")
        Run("SaveProyect", Project)
        ' The project file holds each frame's full path on its own line, each line ending in a
        ' newline.
        Assert.Equal(String.Join(vbNewLine, Files) & vbNewLine, File.ReadAllText(Project))
        Click("ButtonClear_Click")
        Run("LoadProyect", Project)
        Assert.Equal(Before, Items())
        Dim Again = Glue(1, False)
        ' Loading rebuilds the same item texts, so gluing again in one column gives the same cell
        ' colours.
        Assert.Equal({Cell(Sheet, 0, 0), Cell(Sheet, 0, 1)}, {Cell(Again, 0, 0), Cell(Again, 0, 1)})
    End Sub
End Class
