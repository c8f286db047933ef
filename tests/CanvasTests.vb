''' <summary>
''' The canvas jobs, through the toolbar's buttons: each test opens the canvas over the screen and
''' reads strokes back from the screen.
''' </summary>
Public Class CanvasTests
    Inherits FormsTest

    ''' <summary>
    ''' Held as an ARGB integer because ScreenPixel returns one, and comparing integers avoids Color
    ''' equality, which also compares names.
    ''' </summary>
    Private Shared ReadOnly Blue As Integer = Color.Blue.ToArgb

    ''' <summary>Opens the canvas with a blue pen 9 pixels wide and the given tool.</summary>
    Private Function Open(Optional ByVal tool As Integer = 1) As Paint_Draw
        Toolbox.Show()
        Toolbox.btn_penColor.BackColor = Color.Blue
        Toolbox.btn_penWidth.Value = 9
        ' The tool buttons are in drawMode order, so tool 1 to 6 picks index 0 to 5; pen colour
        ' and width are set before the canvas opens.
        Press(Tools(tool - 1))
        Press(Toolbox.btn_switch)
        Return Canvas
    End Function

    <Fact>
    Public Sub Switch_OpensTheCanvasOverTheCapturedScreenAndClosesIt()
        ' A borderless lime square at 100..300 on both axes marks a known spot on the screen, and
        ' the Pump lets it paint first.
        Dim marker As New Form With {.FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.Manual, .Bounds = New Rectangle(100, 100, 200, 200), .BackColor = Color.Lime}
        marker.Show()
        Pump()
        Dim c As Paint_Draw = Open()
        ' The marker goes only after the canvas is open, so the lime seen afterwards at (150,150)
        ' must come from the canvas image.
        marker.Dispose()
        Assert.Equal(Screen.PrimaryScreen.Bounds.Width, Toolbox.Width)
        Assert.True(c.Visible)
        Assert.Equal(Screen.PrimaryScreen.Bounds, c.Bounds)
        Assert.Equal(Color.Lime.ToArgb, CType(c.draw.Image, Bitmap).GetPixel(150, 150).ToArgb)
        Assert.Equal(Color.Lime.ToArgb, ScreenPixel(150, 150))
        ' A second press of the same button closes the canvas and shrinks the toolbar back to 30
        ' pixels.
        Press(Toolbox.btn_switch)
        Assert.True(c.IsDisposed)
        Assert.Equal(30, Toolbox.Width)
    End Sub

    <Fact>
    Public Sub Curve_FollowsTheDragWhileTheButtonIsHeld()
        Dim c As Paint_Draw = Open(1)
        ' Each move draws one segment, (200,200) to (300,300) and then on to (400,200); release
        ' adds nothing in mode 1, so the V's open top at (300,200) stays unpainted.
        Drag(c.draw, New Point(200, 200), New Point(300, 300), New Point(400, 200))
        Assert.Equal(Blue, ScreenPixel(250, 250))
        Assert.Equal(Blue, ScreenPixel(350, 250))
        Assert.NotEqual(Blue, ScreenPixel(300, 200))
    End Sub

    <Fact>
    Public Sub Line_RunsFromPressToReleaseInThePenWidth()
        Dim c As Paint_Draw = Open(2)
        ' Only press and release count for a line, so the dip through (300,500) leaves (300,400)
        ' untouched.
        Drag(c.draw, New Point(200, 300), New Point(300, 500), New Point(400, 300))
        Assert.Equal(Blue, ScreenPixel(300, 300))
        ' A 9-pixel pen centred on y=300 covers about 296 to 304, so 303 is inside and 308 is
        ' outside.
        Assert.Equal(Blue, ScreenPixel(300, 303))
        Assert.NotEqual(Blue, ScreenPixel(300, 308))
        Assert.NotEqual(Blue, ScreenPixel(300, 400))
    End Sub

    <Fact>
    Public Sub Rectangle_OutlinedOrFilledWhicheverWayTheDragGoes()
        Dim c As Paint_Draw = Open(3)
        ' Dragging from (400,300) up to (200,200) still gives the rectangle at (200,200) sized 200
        ' by 100, with its top edge on y=200 and its right edge on x=400.
        Drag(c.draw, New Point(400, 300), New Point(200, 200))
        Assert.Equal(Blue, ScreenPixel(300, 200))
        Assert.Equal(Blue, ScreenPixel(400, 250))
        Assert.NotEqual(Blue, ScreenPixel(300, 250))
        Press(Toolbox.btn_squareFill)
        ' The rectangle is (500,200) sized 100 by 100; a fill uses no pen width, so nothing spills
        ' to y=310.
        Drag(c.draw, New Point(600, 200), New Point(500, 300))
        Assert.Equal(Blue, ScreenPixel(550, 250))
        Assert.NotEqual(Blue, ScreenPixel(550, 310))
    End Sub

    <Fact>
    Public Sub Ellipse_OutlinedOrFilledInTheDraggedRectangle()
        Dim c As Paint_Draw = Open(5)
        ' The ellipse fits (200,200) sized 200 by 100, touching its top at (300,200) and leaving
        ' the centre and the corner near (205,205) clear.
        Drag(c.draw, New Point(200, 200), New Point(400, 300))
        Assert.Equal(Blue, ScreenPixel(300, 200))
        Assert.NotEqual(Blue, ScreenPixel(300, 250))
        Assert.NotEqual(Blue, ScreenPixel(205, 205))
        Press(Toolbox.btn_circleFill)
        ' This is a circle filling (500,200) sized 100 by 100, so its centre is painted and its
        ' corner is not.
        Drag(c.draw, New Point(600, 300), New Point(500, 200))
        Assert.Equal(Blue, ScreenPixel(550, 250))
        Assert.NotEqual(Blue, ScreenPixel(505, 205))
    End Sub

    <Fact>
    Public Sub PenColour_PickedInTheDialogDrawsNewStrokesAndCancelKeepsIt()
        Dim c As Paint_Draw = Open(2)
        Toolbox.btn_penColor.BackColor = Color.Red
        ' Answer starts its timer before the press because the modal dialog blocks Press until it
        ' closes.
        Answer("Cancel", AddressOf PickBlue)
        Press(Toolbox.btn_penColor)
        Assert.Equal(Color.Red.ToArgb, Toolbox.btn_penColor.BackColor.ToArgb)
        Answer("OK", AddressOf PickBlue)
        Press(Toolbox.btn_penColor)
        Assert.Equal(Blue, Toolbox.btn_penColor.BackColor.ToArgb)
        Drag(c.draw, New Point(200, 300), New Point(400, 300))
        Assert.Equal(Blue, ScreenPixel(300, 300))
    End Sub

    <Fact>
    Public Sub Background_PlainColourThenTransparentShowsTheCaptureAgain()
        Dim c As Paint_Draw = Open()
        Dim capture As Image = c.draw.Image
        Answer("OK", AddressOf PickBlue)
        Press(Toolbox.btn_bgColor)
        Assert.Equal(Blue, ScreenPixel(300, 300))
        Press(Toolbox.btn_bgTrans)
        ' The transparent background brings back the very capture object, not a copy of it.
        Assert.Same(capture, c.draw.Image)
        Assert.Equal(CType(capture, Bitmap).GetPixel(300, 300).ToArgb, ScreenPixel(300, 300))
    End Sub

    <Fact>
    Public Sub Clear_WipesTheStrokesAndKeepsTheBackground()
        Dim c As Paint_Draw = Open(4)
        Answer("OK", AddressOf PickBlue)
        Press(Toolbox.btn_bgColor)
        Toolbox.btn_penColor.BackColor = Color.Red
        ' The red filled square covers (300,300) on top of the blue background.
        Drag(c.draw, New Point(200, 200), New Point(400, 400))
        Assert.Equal(Color.Red.ToArgb, ScreenPixel(300, 300))
        ' Strokes exist only on screen, so clearing shows the background again.
        Press(Toolbox.btn_clear)
        Assert.Equal(Blue, ScreenPixel(300, 300))
    End Sub

    <Fact>
    Public Sub SaveBackground_WritesTheCaptureWithoutStrokesAndCancelWritesNothing()
        Dim c As Paint_Draw = Open(4)
        Drag(c.draw, New Point(200, 200), New Point(400, 400))
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".bmp")
        ' The cancelled save must leave the random temporary path empty.
        Answer("Cancel", TypeName(file))
        Press(Toolbox.btn_saveBg)
        Assert.False(IO.File.Exists(file))
        Answer("Save", TypeName(file))
        Press(Toolbox.btn_saveBg)
        Using saved As New Bitmap(file)
            ' The saved pixel matches the image and is not the blue of the filled square, so
            ' strokes are left out.
            Assert.Equal(CType(c.draw.Image, Bitmap).GetPixel(300, 300).ToArgb, saved.GetPixel(300, 300).ToArgb)
            Assert.NotEqual(Blue, saved.GetPixel(300, 300).ToArgb)
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub SaveScreen_WritesCanvasAndStrokesWithoutTheToolbar()
        Dim c As Paint_Draw = Open(4)
        Drag(c.draw, New Point(200, 200), New Point(400, 400))
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".bmp")
        Answer("Save", TypeName(file))
        Press(Toolbox.btn_saveScreen)
        Using saved As New Bitmap(file)
            Assert.Equal(Blue, saved.GetPixel(300, 300).ToArgb)
            ' (50,20) is near the top-left, where the toolbar sits, and it must match the capture
            ' rather than the toolbar.
            Assert.Equal(CType(c.draw.Image, Bitmap).GetPixel(50, 20).ToArgb, saved.GetPixel(50, 20).ToArgb)
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub OpenPicture_BecomesTheCanvasBackground()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".png")
        Using picture As New Bitmap(500, 500), g As Graphics = Graphics.FromImage(picture)
            g.Clear(Color.Blue)
            picture.Save(file)
        End Using
        Dim c As Paint_Draw = Open()
        Answer("Open", TypeName(file))
        Press(Toolbox.btn_openBg)
        ' The image takes the picture's own 500 by 500 size, and (300,300) falls inside it.
        Assert.Equal(New Size(500, 500), c.draw.Image.Size)
        Assert.Equal(Blue, ScreenPixel(300, 300))
        IO.File.Delete(file)
    End Sub
End Class
