' One test for each of the program's jobs, through the form's own code, then the parser's rules.
Public Class HpglViewerTests
    Implements IDisposable

    Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
    ' 400 x 100 plot units, with one line of pen 1 in the lower left quarter.
    Const LowerLeftLine As String = "IN;SP1;PU400,100;PU0,25;PD100,25;"

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own viewer
    ''' with fresh state.
    ''' </summary>
    Private ReadOnly viewer As New HpglViewer

    Public Sub New()
        ' The form is shown so that its controls are created and laid out before the tests read
        ' their sizes or click their menu items.
        viewer.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test because the class implements IDisposable, so each
        ' viewer is released.
        viewer.Dispose()
    End Sub

    Private Function Member(name As String) As Object
        ' Looks for a property first and then falls back to a field. If neither matches, GetField
        ' returns Nothing and the next call throws, which fails the test.
        Dim p = GetType(HpglViewer).GetProperty(name, Flags)
        If p IsNot Nothing Then Return p.GetValue(viewer)
        Return GetType(HpglViewer).GetField(name, Flags).GetValue(viewer)
    End Function

    Private Function CallPrivate(name As String, ParamArray args() As Object) As Object
        ' Invoke passes args positionally; an exception thrown inside the method reaches the test
        ' wrapped in a TargetInvocationException.
        Return GetType(HpglViewer).GetMethod(name, Flags).Invoke(viewer, args)
    End Function

    Private Sub Click(item As String)
        ' PerformClick raises the item's Click event, so the form's own handler runs just as it
        ' would from the menu.
        CType(Member(item), ToolStripMenuItem).PerformClick()
    End Sub

    Private Function Status() As String
        Return CType(Member("LabelStatus"), Label).Text
    End Function

    Private Function Lines() As List(Of HpglViewer.Line)
        Return CType(Member("plotElements"), List(Of HpglViewer.Line))
    End Function

    Private Function Plot() As Bitmap
        Return CType(Member("plotBitmap"), Bitmap)
    End Function

    Private Function OpenText(hpgl As String) As String
        ' GetTempFileName creates an empty file whose contents are then replaced. The path is
        ' returned so the caller can match it against the status text.
        Dim path = IO.Path.GetTempFileName()
        File.WriteAllText(path, hpgl)
        CallPrivate("OpenFile", path)
        Return path
    End Function

    ' The mean position of the pixels that differ from the background, as fractions of the size.
    Private Shared Function Ink(bmp As Bitmap) As PointF
        Dim sx, sy, n As Double
        For y = 0 To bmp.Height - 1
            For x = 0 To bmp.Width - 1
                ' Any pixel that is not white counts as ink. A single ink pixel at (10, 20) in a
                ' 100 x 100 bitmap gives (0.1, 0.2).
                If bmp.GetPixel(x, y).ToArgb() <> Color.White.ToArgb() Then sx += x : sy += y : n += 1
            Next
        Next
        ' This fails a blank plot before the division, so n is never zero below.
        Assert.True(n > 0)
        Return New PointF(CSng(sx / n / bmp.Width), CSng(sy / n / bmp.Height))
    End Function

    Private Shared Sub AssertSame(a As Bitmap, b As Bitmap)
        ' Sizes are compared first so that GetPixel on b stays in range inside the loop.
        Assert.Equal(a.Size, b.Size)
        For y = 0 To a.Height - 1
            For x = 0 To a.Width - 1
                Assert.Equal(a.GetPixel(x, y), b.GetPixel(x, y))
            Next
        Next
    End Sub

    <Fact>
    Public Sub StartShowsTheMainWindowWithItsMenus()
        Assert.Equal("HP/GL Viewer", viewer.Text)
        Dim menus As New List(Of String)
        For Each item As ToolStripItem In CType(Member("MenuStrip1"), MenuStrip).Items
            ' The ampersand marks a menu mnemonic, so it is stripped before comparing captions.
            menus.Add(item.Text.Replace("&", ""))
        Next
        Assert.Equal({"File", "Edit", "Port", "Display", "Tools", "Help"}, menus)
    End Sub

    <Fact>
    Public Sub OpenFileDrawsThePlotFittedToTheCanvas()
        ' One polyline round a 400 x 100 frame, back to where it began.
        Dim path = OpenText("IN;SP2;PU0,0;PD400,0,400,100,0,100,0,0;")
        Assert.Equal("Opened file " & path, Status())
        ' Four pairs after PD, starting from 0,0, make four lines. The second runs from 400,0 to
        ' 400,100.
        Assert.Equal(4, Lines().Count)
        Assert.Equal(New Point(400, 100), Lines()(1).points(1))
        ' 400 x 100 fills the canvas' width, the aspect kept, with the frame's right and top sides
        ' on the last column and row.
        Dim canvas = CType(Member("PanelCanvas"), Panel)
        Assert.Equal(canvas.Width, Plot().Width)
        ' The 4:1 aspect gives a height of a quarter of the width, allowing one extra pixel for
        ' rounding. For example, an 800 wide canvas gives 200 or 201.
        Assert.InRange(Plot().Height, canvas.Width \ 4, canvas.Width \ 4 + 1)
        ' The middle of the last column and the first row both fall on the frame, so neither can
        ' be background.
        Assert.NotEqual(Color.White.ToArgb(), Plot().GetPixel(Plot().Width - 1, Plot().Height \ 2).ToArgb())
        Assert.NotEqual(Color.White.ToArgb(), Plot().GetPixel(Plot().Width \ 2, 0).ToArgb())

        ' Negative coordinates count from the lowest, so a line in the lower left stays there.
        OpenText("IN;SP1;PU-400,-100;PD-300,-75;")
        ' Bitmap y grows downward, so the lower left of the plot means X below 0.5 and Y above
        ' 0.5.
        Assert.True(Ink(Plot()).X < 0.5 And Ink(Plot()).Y > 0.5)

        CallPrivate("OpenFile", path & ".missing")
        Assert.Equal("Could not open file " & path & ".missing", Status())
    End Sub

    <Fact>
    Public Sub ChoosingTheOpenPortClosesItAndChoosingItAgainOpensIt()
        ' The name matches no real device, so opening a port with it fails.
        Dim item As New ToolStripMenuItem("/tmp/hpglview-no-such-port") With {.Name = "/tmp/hpglview-no-such-port"}
        CType(Member("PortToolStripMenuItem"), ToolStripMenuItem).DropDownItems.Add(item)
        ' Setting serialPort to an unopened port of the same name makes the handler treat this
        ' item as the current port on its first call.
        GetType(HpglViewer).GetProperty("serialPort", Flags).SetValue(viewer, New IO.Ports.SerialPort(item.Name))

        CallPrivate("SerialPortSelected", item, EventArgs.Empty)
        Assert.Equal("Closed serial port " & item.Name, Status())
        CallPrivate("SerialPortSelected", item, EventArgs.Empty)
        Assert.Equal("Could not open serial port " & item.Name, Status())
        Assert.False(item.Checked)
    End Sub

    <Fact>
    Public Sub SerialCaptureEndsOnAQuietTickAndDrawsBothChunks()
        ' Each chunk is copied to the start of the receive buffer and its count set, as if the
        ' bytes had just arrived. The chunks are 21 and 9 bytes, which makes the 30 reported
        ' below.
        Dim incoming = CType(Member("incomingData"), Byte())
        For Each chunk In {"IN;SP1;PU0,0;PD100,0;", "PD100,50;"}
            Dim bytes = Encoding.ASCII.GetBytes(chunk)
            bytes.CopyTo(incoming, 0)
            GetType(HpglViewer).GetField("incomingDataCount", Flags).SetValue(viewer, bytes.Length)
            CallPrivate("ProcessReceivedData")
        Next
        Assert.Equal("Received 30 bytes", Status())

        ' The first quiet tick still leaves nothing drawn; capture ends only on the second tick in
        ' a row without data.
        CallPrivate("Timer1_Tick", Nothing, EventArgs.Empty)
        Assert.Empty(Lines())
        CallPrivate("Timer1_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("No more incoming data, hardcopy finished", Status())
        ' PD100,0 from 0,0 and PD100,50 from 100,0 give the two lines.
        Assert.Equal(2, Lines().Count)
        Assert.NotNull(Plot())
        ' The log keeps the raw text of both chunks joined in order of arrival.
        Assert.Equal("IN;SP1;PU0,0;PD100,0;PD100,50;", CType(Member("logWindow"), DataLog).Controls("TextBoxLog").Text)
    End Sub

    <Fact>
    Public Sub CanvasThemesSetBackgroundAndCheckMarks()
        OpenText(LowerLeftLine)
        Click("BlackToolStripMenuItem")
        ' Pixel 0,0 is the top left corner, far from a line drawn in the lower left, so it shows
        ' the background.
        Assert.Equal(Color.Black.ToArgb(), Plot().GetPixel(0, 0).ToArgb())
        Assert.False(CType(Member("WhiteToolStripMenuItem"), ToolStripMenuItem).Checked)
        Click("WhiteToolStripMenuItem")
        Assert.Equal(Color.White.ToArgb(), Plot().GetPixel(0, 0).ToArgb())
        Assert.False(CType(Member("BlackToolStripMenuItem"), ToolStripMenuItem).Checked)
    End Sub

    <Fact>
    Public Sub WindowSizeItemResizesAndRedraws()
        OpenText(LowerLeftLine)
        Click("X600ToolStripMenuItem")
        Assert.Equal(New Size(800, 600), viewer.Size)
        Assert.Equal(CType(Member("PanelCanvas"), Panel).Width, Plot().Width)
    End Sub

    <Fact>
    Public Sub RotateTurnsAQuarterAndStaysFitted()
        OpenText(LowerLeftLine)
        ' The bitmap is copied so a later redraw cannot change what the final comparison uses.
        Dim first = New Bitmap(Plot())
        Click("RotateCwToolStripMenuItem")
        ' A clockwise quarter turn takes the lower left to the upper left, and the wide plot
        ' becomes tall, still inside the canvas.
        Dim turned = Ink(Plot())
        Assert.True(turned.X < 0.5 And turned.Y < 0.5)
        Dim canvas = CType(Member("PanelCanvas"), Panel)
        ' The tall plot is fitted to the canvas height less the status panel.
        Assert.Equal(canvas.Height - CType(Member("PanelStatus"), Panel).Height, Plot().Height)
        Assert.True(Plot().Width < Plot().Height)
        Click("RotateCcwToolStripMenuItem")
        ' A counter-clockwise turn undoes the clockwise one pixel for pixel.
        AssertSame(first, Plot())
    End Sub

    <Fact>
    Public Sub MirrorAndFlipReflectAndToggleBack()
        OpenText(LowerLeftLine)
        Dim first = New Bitmap(Plot())
        Assert.True(Ink(first).X < 0.5 And Ink(first).Y > 0.5)
        Click("MirrorToolStripMenuItem")
        ' Mirroring swaps left and right, so the ink moves to the right half.
        Assert.True(Ink(Plot()).X > 0.5)
        Click("MirrorToolStripMenuItem")
        AssertSame(first, Plot())
        Click("FlipToolStripMenuItem")
        ' Flipping swaps top and bottom, so the ink moves to the upper half.
        Assert.True(Ink(Plot()).Y < 0.5)
        Click("FlipToolStripMenuItem")
        AssertSame(first, Plot())
    End Sub

    <Fact>
    Public Sub DataLogHidesOnCloseAndShowsAgain()
        Dim log = CType(Member("logWindow"), DataLog)
        Click("RawDataToolStripMenuItem")
        Assert.True(log.Visible)
        ' Close goes through DataLog's FormClosing, which hides the window instead of closing it,
        ' so the same instance can be shown again.
        log.Close()
        Assert.False(log.Visible)
        Click("RawDataToolStripMenuItem")
        Assert.True(log.Visible)
        ' Hidden again so the log window is not left open on screen.
        log.Hide()
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindow()
        Click("ExitToolStripMenuItem")
        Assert.True(viewer.IsDisposed)
    End Sub

    <Fact>
    Public Sub AboutNamesTheProgram()
        Dim caption As String = Nothing
        ' The timer ticks on the UI thread's message loop, which keeps running while the About
        ' window is open. Its handler reads the caption and closes the window so Click can return.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        ' The main window is skipped. Exit For stops the loop
                                        ' right after closing a form, since that changes
                                        ' OpenForms.
                                        If f IsNot viewer AndAlso f.Text.StartsWith("About") Then caption = f.Text : f.Close() : Exit For
                                    Next
                                End Sub
        closer.Start()
        Click("AboutToolStripMenuItem")
        closer.Stop()
        Assert.Equal("About HP/GL Viewer", caption)
    End Sub

    <Fact>
    Public Sub ParserFollowsPenPositionScaleAndInitialize()
        ' PlotInitialize resets the parser state so that earlier parses do not carry over.
        CallPrivate("PlotInitialize")
        ' PR moves from the pen, PU moves without drawing, SP sets the pen.
        CallPrivate("ParseData", "SP1;PU10,10;PD20,10;SP3;PR5,5;PU;PR10,0;PD;PR0,10;")
        Dim drawn As New List(Of String)
        For Each l In Lines()
            drawn.Add($"{l.pen}:{l.points(0).X},{l.points(0).Y}-{l.points(1).X},{l.points(1).Y}")
        Next
        ' Trace of the commands: PR5,5 from 20,10 draws to 25,15 while the pen is down. PU then
        ' PR10,0 moves to 35,15 without drawing, and PD with PR0,10 draws to 35,25.
        Assert.Equal({"1:10,10-20,10", "3:20,10-25,15", "3:35,15-35,25"}, drawn)

        ' SC with four values sets the scale; a bare IN clears what came before.
        CallPrivate("PlotInitialize")
        CallPrivate("ParseData", "PD500,500;IN;SC0,1000,0,800;PD5,5;")
        Assert.Equal({0, 1000, 0, 800}, CType(Member("plotScale"), Integer()))
        ' The line drawn by PD500,500 is cleared by IN, leaving only the one from PD5,5.
        Assert.Single(Lines())

        ' Line breaks after a ';' are skipped, and after PR the pairs of PD are relative.
        CallPrivate("PlotInitialize")
        CallPrivate("ParseData", "PU10,10;" & vbCrLf & "PR;" & vbCrLf & "PD5,0,0,5;")
        Assert.Equal(2, Lines().Count)
        ' From 10,10, the relative pairs 5,0 and 0,5 reach 15,10 and then 15,15.
        Assert.Equal(New Point(15, 15), Lines()(1).points(1))
    End Sub
End Class
