' Receives HPGL plotter output over a serial port or from a file, parses it into coloured line
' segments, and renders them into a bitmap that is drawn centred on a panel. Serial bytes are read
' on the port's event thread and handed to ProcessReceivedData on the UI thread, which adds them
' to currentFile. The timer treats one tick with no new bytes as the end of a transfer. Every
' redraw follows the same order: PlotInitialize, ParseData, PaintPlot, then Invalidate so
' PanelCanvas_Paint shows the new bitmap. ParseData fills plotElements, plotDimensions and
' plotScale. PaintPlot reads these together with plotTheme, plotRotate and the mirror and flip
' menu checks, and every view option and resize repaints through it.
Imports System.IO.Ports
Imports System.Drawing.Imaging
Imports System.Text

Public Class HpglViewer
    ''' <summary>
    ''' ParseHpgl maps two-letter mnemonics to these values. Unknown covers unrecognised or
    ''' too-short sections, and ParseData ignores it.
    ''' </summary>
    Public Enum Action
        Unknown = 0
        Initialize = 1
        Scale = 2
        SelectPen = 3
        PenUp = 4
        PenDown = 5
        PlotAbsolute = 6
        PlotRelative = 7
    End Enum
    ''' <summary>
    ''' One parsed section. Parameters keeps only the comma-separated fields that parse as integers,
    ''' so "PA10,x,20" yields 10 and 20.
    ''' </summary>
    Public Structure Command
        Public command As Action
        Public parameters As List(Of Integer)
    End Structure
    ''' <summary>
    ''' Each Line made by PlotLine has exactly two points. The pen number is looked up in plotTheme
    ''' only at paint time, so a theme change recolours existing lines.
    ''' </summary>
    Public Structure Line
        Dim pen As Integer
        Dim points As List(Of Point)
    End Structure

    Dim logWindow As DataLog = Nothing
    Dim filePath As String = ""
    WithEvents serialPort As SerialPort = Nothing
    Dim receivingData As Boolean = False
    ''' <summary>
    ''' The bound of 1048576 gives 1,048,577 bytes for a serial transfer, and ProcessReceivedData
    ''' never copies past that length. OpenFile replaces the array with one sized to the file.
    ''' </summary>
    Dim currentFile(1048576) As Byte
    Dim currentFileIndex As Integer
    ''' <summary>
    ''' These pass a single serial read from the event thread to ProcessReceivedData on the UI
    ''' thread.
    ''' </summary>
    Dim incomingData(1024) As Byte
    Dim incomingDataCount As Integer

    ''' <summary>
    ''' Index 0 is the background colour and pens 1 to 7 select the other entries. Pen 0 therefore
    ''' draws in the background colour, and PaintPlot skips pens outside 0 to 7.
    ''' </summary>
    Dim themeWhite As Color() = {Color.White, Color.Black, Color.Red, Color.Green, Color.Blue, Color.Cyan, Color.Magenta, Color.Yellow}
    Dim themeDark As Color() = {Color.Black, Color.Gray, Color.Yellow, Color.Cyan, Color.Magenta, Color.Blue, Color.Green, Color.Red}

    Private keepAspect As Boolean = True
    Private canvasWidth As Integer
    Private canvasHeight As Integer
    ''' <summary>
    ''' Both arrays use the layout minX, maxX, minY, maxY in plotter units. plotDimensions is the
    ''' box around the plotted points, and plotScale comes from SC or is copied from that box.
    ''' </summary>
    Private plotDimensions() As Integer
    Private plotScale() As Integer
    Private plotElements As New List(Of Line)
    Private plotTheme As Color() = themeWhite
    Private plotBitmap As Bitmap
    ''' <summary>
    ''' In degrees. The rotate handlers keep it at 0, 90, 180 or 270.
    ''' </summary>
    Private plotRotate As Integer = 0

    Private Sub HpglViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PlotInitialize()

        LabelStatus.Text = ""
        OpenFileDialog1.InitialDirectory = "C:\"

        'populate valid Serial Ports
        For Each s As String In My.Computer.Ports.SerialPortNames
            ' The item is named after the port so that SerialPortSelected can read the port back
            ' from Name.
            Dim mi As New ToolStripMenuItem(s)
            mi.Name = s
            AddHandler mi.Click, AddressOf SerialPortSelected
            PortToolStripMenuItem.DropDownItems.Add(mi)
        Next

        ' The log window is created once here and later only shown, so ProcessReceivedData can
        ' always append to it.
        logWindow = New DataLog
    End Sub

    ''' <summary>
    ''' Choosing the port that is already open closes it, and choosing another port closes the
    ''' current one first. Afterwards at most the successfully opened item is checked, and a failure
    ''' leaves serialPort as Nothing.
    ''' </summary>
    Private Sub SerialPortSelected(sender As Object, e As EventArgs)
        Dim selectedPort As String = CType(sender, ToolStripMenuItem).Name
        For Each tsmi As ToolStripMenuItem In PortToolStripMenuItem.DropDownItems
            tsmi.Checked = False
        Next

        If Not (serialPort Is Nothing) Then
            If serialPort.PortName = selectedPort Then
                serialPort.Close()
                serialPort = Nothing
                LabelStatus.Text = "Closed serial port " & selectedPort
                Exit Sub
            End If
            serialPort.Close()
        End If
        Try
            serialPort = My.Computer.Ports.OpenSerialPort(selectedPort)
            serialPort.BaudRate = 460800
            CType(sender, ToolStripMenuItem).Checked = True
            LabelStatus.Text = "Opened serial port " & selectedPort
        Catch
            serialPort = Nothing
            LabelStatus.Text = "Could not open serial port " & selectedPort
        End Try
    End Sub

    ''' <summary>
    ''' Invoke waits until ProcessReceivedData has copied incomingData, so this handler does not
    ''' return before its chunk is stored. Exceptions, for example from a port closing mid-read, are
    ''' swallowed.
    ''' </summary>
    Private Sub serialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles serialPort.DataReceived
        Try
            If serialPort.IsOpen Then
                incomingDataCount = serialPort.Read(incomingData, 0, incomingData.Length)
                Invoke(New EventHandler(AddressOf ProcessReceivedData))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The first chunk after an idle period starts a new transfer at index 0.
    ''' </summary>
    Private Sub ProcessReceivedData()
        If receivingData = False Then
            currentFileIndex = 0
            ReDim currentFile(1048576)
            receivingData = True
        End If

        ' The count is clamped to the space left, so bytes past the buffer end are dropped. For
        ' example, at index 1,048,000 with 1,000 bytes read, only 577 are copied. The log shows
        ' the same copied bytes as ASCII.
        Dim count As Integer = Math.Min(incomingDataCount, Math.Min(incomingData.Length, currentFile.Length - currentFileIndex))
        If count < 0 Then count = 0
        Array.Copy(incomingData, 0, currentFile, currentFileIndex, count)
        currentFileIndex += count
        logWindow.TextBoxLog.AppendText(Encoding.ASCII.GetString(incomingData, 0, count))
        LabelStatus.Text = "Received " & currentFileIndex & " bytes"
    End Sub

    ''' <summary>
    ''' lastFileIndex keeps its value between ticks. A tick that finds the index unchanged since the
    ''' previous tick ends the transfer. Otherwise the tick only records the index.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Static lastFileIndex As Integer = 0

        If receivingData Then
            If lastFileIndex = currentFileIndex Then
                LabelStatus.Text = "No more incoming data, hardcopy finished"
                PlotInitialize()
                ParseData(Encoding.ASCII.GetString(currentFile))
                PaintPlot()
                PanelCanvas.Invalidate()
                ' Clearing the flag makes the next received chunk start a fresh buffer.
                receivingData = False
            Else
                lastFileIndex = currentFileIndex
            End If
        End If
    End Sub

    ''' <summary>
    ''' The minimum fields start at Integer.MaxValue so that the first point replaces them. The
    ''' maximum fields and all of plotScale start at 0 from ReDim, so PaintPlot exits until
    ''' ParseData sets a scale.
    ''' </summary>
    Private Sub PlotInitialize()
        ReDim plotDimensions(3)
        plotDimensions(0) = Integer.MaxValue
        plotDimensions(2) = Integer.MaxValue
        ReDim plotScale(3)
        Me.plotElements.Clear()
    End Sub

    ''' <summary>
    ''' Only endPoint widens the bounds here. The start point is covered by ParseData's check after
    ''' each section.
    ''' </summary>
    Private Sub PlotLine(pen As Integer, startPoint As Point, endPoint As Point)
        Dim l As Line
        l.pen = pen
        l.points = New List(Of Point)
        l.points.Add(startPoint)
        l.points.Add(endPoint)
        plotElements.Add(l)
        ' The end of each line widens the bounds too, so the corners inside a polyline stay on the
        ' plot.
        If endPoint.X < plotDimensions(0) Then plotDimensions(0) = endPoint.X
        If endPoint.X > plotDimensions(1) Then plotDimensions(1) = endPoint.X
        If endPoint.Y < plotDimensions(2) Then plotDimensions(2) = endPoint.Y
        If endPoint.Y > plotDimensions(3) Then plotDimensions(3) = endPoint.Y
    End Sub

    Private Function ParseHpgl(s As String) As Command
        Dim d As Command
        d.command = Action.Unknown
        d.parameters = New List(Of Integer)
        ' Leading whitespace, such as the line break after a ';', is skipped. An empty section,
        ' such as the one after a trailing ';', returns Unknown with no parameters.
        s = s.TrimStart()
        If s.Length < 2 Then Return d

        ' Matching is case-sensitive and needs the mnemonic as the first two characters.
        Select Case s.Substring(0, 2)
            Case "IN" : d.command = Action.Initialize
            Case "SC" : d.command = Action.Scale
            Case "SP" : d.command = Action.SelectPen
            Case "PU" : d.command = Action.PenUp
            Case "PD" : d.command = Action.PenDown
            Case "PA" : d.command = Action.PlotAbsolute
            Case "PR" : d.command = Action.PlotRelative
            Case Else
                Debug.Print("Unknown directive: " & s.Substring(0, 2))
                d.command = Action.Unknown
        End Select
        s = s.Remove(0, 2)

        ' Fields that fail Integer.TryParse, such as decimals or empty fields, are dropped
        ' silently, so a bare "PD" has no parameters.
        Dim ss() As String = s.Split(",")
        For Each sp As String In ss ' Single Parameter
            Dim x As Integer = 0
            If Integer.TryParse(sp, x) Then d.parameters.Add(x)
        Next
        Return d
    End Function

    ''' <summary>
    ''' A failed read returns before parsing, so the plot is not rebuilt from the file.
    ''' </summary>
    Private Sub OpenFile(fileName As String)
        Try
            currentFile = IO.File.ReadAllBytes(fileName)
            LabelStatus.Text = "Opened file " & fileName
        Catch
            LabelStatus.Text = "Could not open file " & fileName
            Exit Sub
        End Try

        PlotInitialize()
        ParseData(Encoding.ASCII.GetString(currentFile))
        PaintPlot()
        PanelCanvas.Invalidate()
    End Sub

    ''' <summary>
    ''' Position, pen number (default 1), pen up or down and relative mode persist across sections.
    ''' Splitting on ';' means each section holds one command. For example, "PU0,0;PD100,50;" gives
    ''' one pen-1 line, bounds 0,100,0,50, and with no SC the same plotScale.
    ''' </summary>
    Private Sub ParseData(s As String)
        Dim startPoint As New Point(0, 0)
        Dim endPoint As Point
        Dim pendown As Boolean = False
        Dim pen As Integer = 1
        Dim relative As Boolean = False
        Dim hpglScaleSet As Boolean = False

        For Each section As String In s.Split(";")
            Dim command As Command = ParseHpgl(section)
            Select Case command.command
                Case Action.Initialize
                    ' IN clears the lines and bounds but leaves the position, pen, pen state and
                    ' relative mode unchanged.
                    If command.parameters.Count = 0 Then
                        PlotInitialize()
                    End If
                Case Action.SelectPen
                    If command.parameters.Count = 1 Then
                        pen = command.parameters.Item(0)
                    End If
                Case Action.Scale
                    ' SC is accepted only with exactly four values. They are stored in the order
                    ' xmin, xmax, ymin, ymax, which is how PaintPlot reads them.
                    If command.parameters.Count = 4 Then
                        plotScale = command.parameters.ToArray
                        hpglScaleSet = True
                    End If
                Case Action.PenDown
                    pendown = True
                    ' PD draws to each x,y pair in turn, taken as relative after PR and as absolute
                    ' otherwise. Without a pair it just lowers the pen.
                    For i As Integer = 0 To command.parameters.Count - 2 Step 2
                        endPoint = New Point(command.parameters.Item(i), command.parameters.Item(i + 1))
                        If relative Then endPoint.Offset(startPoint)
                        PlotLine(pen, startPoint, endPoint)
                        startPoint = endPoint
                    Next
                ' PU moves without drawing and follows the same relative rule as PD.
                Case Action.PenUp
                    pendown = False
                    For i As Integer = 0 To command.parameters.Count - 2 Step 2
                        endPoint = New Point(command.parameters.Item(i), command.parameters.Item(i + 1))
                        If relative Then endPoint.Offset(startPoint)
                        startPoint = endPoint
                    Next
                Case Action.PlotAbsolute
                    relative = False
                    For i As Integer = 0 To command.parameters.Count - 2 Step 2
                        endPoint = New Point(command.parameters.Item(i), command.parameters.Item(i + 1))
                        If pendown Then
                            PlotLine(pen, startPoint, endPoint)
                        End If
                        startPoint = endPoint
                    Next
                ' Each pair is offset from the previous end point. At (100,50), "PR10,-20,5,5"
                ' draws to (110,30) and then to (115,35) when the pen is down.
                Case Action.PlotRelative
                    relative = True
                    For i As Integer = 0 To command.parameters.Count - 2 Step 2
                        endPoint = New Point((startPoint.X + command.parameters.Item(i)), (startPoint.Y + command.parameters.Item(i + 1)))
                        If pendown Then
                            PlotLine(pen, startPoint, endPoint)
                        End If
                        startPoint = endPoint
                    Next
                Case Else
            End Select
            ' The position after every section, including pen-up moves, widens the bounds.
            If startPoint.X < plotDimensions(0) Then plotDimensions(0) = startPoint.X
            If startPoint.X > plotDimensions(1) Then plotDimensions(1) = startPoint.X
            If startPoint.Y < plotDimensions(2) Then plotDimensions(2) = startPoint.Y
            If startPoint.Y > plotDimensions(3) Then plotDimensions(3) = startPoint.Y
        Next

        ' Without a four-value SC, the box itself, in the same order, becomes the scale limits.
        ' Empty input gives a width of 0, which makes PaintPlot exit.
        If Not hpglScaleSet Then
            plotScale = plotDimensions.Clone()
        End If
    End Sub

    Private Sub PaintPlot()
        canvasWidth = PanelCanvas.Width
        ' The status panel's height is kept out of the drawing area.
        canvasHeight = PanelCanvas.Height - PanelStatus.Height
        If canvasWidth <= 0 Or canvasHeight <= 0 Then Exit Sub
        ' A quarter turn trades the canvas' width and height for the fit.
        If plotRotate Mod 180 = 90 Then
            Dim w As Integer = canvasWidth
            canvasWidth = canvasHeight
            canvasHeight = w
        End If


        If plotScale Is Nothing Then Exit Sub
        If plotScale.Count < 4 Then Exit Sub

        'determine plot dimensions
        Dim plotWidth As Integer = plotScale(1) - plotScale(0)
        Dim plotHeight As Integer = plotScale(3) - plotScale(2)
        If plotWidth <= 0 Or plotHeight <= 0 Then Exit Sub
        ' These are computed after any quarter-turn swap, so the fit matches the rotated view.
        Dim canvasAspect As Double = canvasWidth / canvasHeight
        Dim plotAspect As Double = plotWidth / plotHeight
        Debug.Print($"plotWidth: {plotWidth}, plotHeight: {plotHeight}, plotAspect: {plotAspect}, canvasAspect: {canvasAspect}")

        If keepAspect Then
            ' Canvas 640x479 with plot 4000x2000: plotAspect 2 > 1.34, so canvasHeight becomes 320
            ' and both scales are about 0.16.
            If plotAspect > canvasAspect Then   'plot is wider
                canvasHeight = canvasWidth / plotAspect
            Else
                canvasWidth = canvasHeight * plotAspect
            End If
        End If
        ' The upper scale limits land on the last pixel, not one past it.
        Dim widthScale As Double = (canvasWidth - 1) / plotWidth
        Dim heightScale As Double = (canvasHeight - 1) / plotHeight
        Debug.Print($"widthScale: {widthScale}, heightScale: {heightScale}")

        'create the bitmap
        If plotBitmap IsNot Nothing Then plotBitmap.Dispose()
        ' The bitmap takes the fitted size in unrotated orientation. At 90 or 270 degrees the
        ' later turn brings it back to the panel's orientation.
        plotBitmap = New Bitmap(canvasWidth, canvasHeight, PixelFormat.Format24bppRgb)

        'damn! this line will take care of the canvas for us but will create an image that is flipped in the wrong direction with ints current 
        Dim g As Graphics = Graphics.FromImage(plotBitmap)

        g.Clear(plotTheme(0))
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        'create the pen effect
        Dim pn As New Pen(Color.Black)
        pn.StartCap = Drawing2D.LineCap.Round
        pn.EndCap = Drawing2D.LineCap.Round

        'draw the lines
        For Each l As Line In plotElements
            ' The Double products are rounded to whole pixels when converted for Point.
            If l.pen < 0 OrElse l.pen >= plotTheme.Length Then Continue For
            ' Coordinates are counted from the lower scale limits. Anything past the bitmap edge
            ' is clipped.
            Dim p1 As New Point((l.points(0).X - plotScale(0)) * widthScale, (l.points(0).Y - plotScale(2)) * heightScale)
            Dim p2 As New Point((l.points(1).X - plotScale(0)) * widthScale, (l.points(1).Y - plotScale(2)) * heightScale)
            pn.Color = plotTheme(l.pen)
            g.DrawLine(pn, p1, p2)
        Next
        g.Dispose()
        pn.Dispose()

        'revert across the y axis to correct the direction
        plotBitmap.RotateFlip(RotateFlipType.Rotate180FlipX)
        ' Then the turn (90-270 maps to Rotate90FlipNone-Rotate270FlipNone) and the reflections.
        ' libgdiplus frees a drawn bitmap twice when turning it, so a copy is turned.
        If plotRotate <> 0 Then
            Dim drawn As Bitmap = plotBitmap
            plotBitmap = drawn.Clone(New Rectangle(Point.Empty, drawn.Size), drawn.PixelFormat)
            drawn.Dispose()
            plotBitmap.RotateFlip(CType(plotRotate \ 90, RotateFlipType))
        End If
        If MirrorToolStripMenuItem.Checked Then plotBitmap.RotateFlip(RotateFlipType.RotateNoneFlipX)
        If FlipToolStripMenuItem.Checked Then plotBitmap.RotateFlip(RotateFlipType.RotateNoneFlipY)
    End Sub

    ''' <summary>
    ''' The bitmap is centred in the area above the status panel. When it is larger than that area,
    ''' x or y is negative and the edges are cut off.
    ''' </summary>
    Private Sub PanelCanvas_Paint(sender As Object, e As PaintEventArgs) Handles PanelCanvas.Paint
        If plotBitmap Is Nothing Then Exit Sub

        Dim x = (PanelCanvas.Width - plotBitmap.Width) / 2
        Dim y = (PanelCanvas.Height - plotBitmap.Height - PanelStatus.Height) / 2
        Dim p As New Point(x, y)
        e.Graphics.DrawImage(plotBitmap, p)      'effectly centers the images
    End Sub

    Private Sub HpglViewer_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The bitmap is rebuilt at the new panel size, not stretched.
        PaintPlot()
        PanelCanvas.Invalidate()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        OpenFileDialog1.Title = "Open File"
        OpenFileDialog1.Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 2

        'Show the dialogbox.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        'get the file name if the OK button is clicked
        filePath = OpenFileDialog1.FileName

        ' If the open fails, the lines and scale are already cleared here. PaintPlot then returns
        ' at its width check and leaves the previous bitmap in place.
        PlotInitialize()
        OpenFile(filePath)
        PaintPlot()
        PanelCanvas.Invalidate()
    End Sub

    Private Sub WhiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WhiteToolStripMenuItem.Click
        ' The colours are baked into the bitmap, so a theme change needs a repaint. Clicking the
        ' theme that is already checked does nothing.
        If WhiteToolStripMenuItem.Checked = False Then
            WhiteToolStripMenuItem.Checked = True
            BlackToolStripMenuItem.Checked = False
            plotTheme = themeWhite
            PaintPlot()
            PanelCanvas.Invalidate()
        End If
    End Sub

    Private Sub BlackToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BlackToolStripMenuItem.Click
        If BlackToolStripMenuItem.Checked = False Then
            BlackToolStripMenuItem.Checked = True
            WhiteToolStripMenuItem.Checked = False
            plotTheme = themeDark
            PaintPlot()
            PanelCanvas.Invalidate()
        End If
    End Sub

    Private Sub X480ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X480ToolStripMenuItem.Click
        ' Setting the size raises Resize, which also repaints when the size changes. The explicit
        ' repaint still runs when the form already has this size.
        Width = 640
        Height = 480
        PaintPlot()
        PanelCanvas.Invalidate()
    End Sub

    Private Sub X600ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X600ToolStripMenuItem.Click
        Width = 800
        Height = 600
        PaintPlot()
        PanelCanvas.Invalidate()
    End Sub

    Private Sub X768ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles X768ToolStripMenuItem.Click
        Width = 1024
        Height = 768
        PaintPlot()
        PanelCanvas.Invalidate()
    End Sub

    Private Sub RotateCwToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RotateCwToolStripMenuItem.Click
        ' Adding 90 modulo 360 cycles 0, 90, 180, 270 and back to 0.
        plotRotate = (plotRotate + 90) Mod 360
        PaintPlot()
        PanelCanvas.Invalidate()
    End Sub

    Private Sub RotateCcwToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RotateCcwToolStripMenuItem.Click
        ' Adding 270 turns a quarter the other way while keeping the value non-negative, so 0
        ' becomes 270.
        plotRotate = (plotRotate + 270) Mod 360
        PaintPlot()
        PanelCanvas.Invalidate()
    End Sub

    Private Sub MirrorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MirrorToolStripMenuItem.Click
        ' PaintPlot reads this check state directly, so toggling it and repainting is enough.
        MirrorToolStripMenuItem.Checked = Not MirrorToolStripMenuItem.Checked
        PaintPlot()
        PanelCanvas.Invalidate()
    End Sub

    Private Sub FlipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FlipToolStripMenuItem.Click
        FlipToolStripMenuItem.Checked = Not FlipToolStripMenuItem.Checked
        PaintPlot()
        PanelCanvas.Invalidate()
    End Sub

    Private Sub PortToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PortToolStripMenuItem.Click

    End Sub

    Private Sub RawDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RawDataToolStripMenuItem.Click
        ' The same window created in Load is shown each time.
        logWindow.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' The version comes from the assembly information.
        MessageBox.Show(Text & vbCrLf & "Version " & My.Application.Info.Version.ToString, "About " & Text)
    End Sub
End Class
