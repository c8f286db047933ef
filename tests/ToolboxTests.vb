''' <summary>The toolbar's own jobs: start, tools, position, clock, about and exit.</summary>
Public Class ToolboxTests
    Inherits FormsTest

    ''' <summary>Runs the program as its Sub Main does; check runs on the main form once it is up, which is closed after.</summary>
    Private Shared Sub RunProgram(ByVal check As Action(Of Form))
        ' Run blocks until the main form closes, so the check runs from a timer inside that loop,
        ' and any failure is kept for rethrowing afterwards.
        Dim failure As Exception = Nothing
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               ' Disposing on the first tick makes the check run once.
                               t.Dispose()
                               Dim main As Form = Global.Paint_3.My.Application.ApplicationContext.MainForm
                               Try
                                   check(main)
                               Catch ex As Exception
                                   failure = ex
                               End Try
                               ' Closing the main form ends Run, unless the check has already
                               ' disposed it.
                               If Not main.IsDisposed Then main.Close()
                           End Sub
        t.Start()
        ' This call does not return until that close.
        Global.Paint_3.My.Application.Run(New String() {})
        If failure IsNot Nothing Then Throw failure
    End Sub

    <Fact>
    Public Sub Start_ShowsTheCollapsedToolbarTopLeftWithTheCurveChosen()
        RunProgram(Sub(main)
                       Assert.Same(Toolbox, main)
                       Assert.True(main.Visible)
                       Assert.Equal("工具箱", main.Text)
                       Assert.Equal(New Point(0, 0), main.Location)
                       Assert.Equal(30, main.Width)
                       Assert.Equal(1, Toolbox.drawMode)
                       Assert.Equal(BorderStyle.Fixed3D, Toolbox.btn_curve.BorderStyle)
                       ' The seconds label sits 30 pixels from the screen's right edge.
                       Assert.Equal(Screen.PrimaryScreen.Bounds.Width - 30, Toolbox.time_sec.Left)
                   End Sub)
    End Sub

    <Fact>
    Public Sub Exit_ClosesToolbarAndCanvasAndEndsTheProgram()
        RunProgram(Sub(main)
                       Press(Toolbox.btn_switch)
                       Dim opened As Paint_Draw = Canvas
                       Assert.True(opened.Visible)
                       Press(Toolbox.btn_exit)
                       ' Both the toolbar and an open canvas must be gone after exit.
                       Assert.True(main.IsDisposed)
                       Assert.True(opened.IsDisposed)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ChooseTool_SetsDrawModeAndMarksOnlyThatButton()
        Toolbox.Show()
        ' Going in reverse makes the first choice differ from the default curve.
        For Each chosen As PictureBox In Tools.Reverse
            Press(chosen)
            Assert.Equal(Array.IndexOf(Tools, chosen) + 1, Toolbox.drawMode)
            For Each tool As PictureBox In Tools
                ' The chosen button is light grey (230,230,230) with a 3D border, and every other
                ' button is white with a single border.
                Assert.Equal(If(tool Is chosen, Color.FromArgb(230, 230, 230), Color.White).ToArgb, tool.BackColor.ToArgb)
                Assert.Equal(If(tool Is chosen, BorderStyle.Fixed3D, BorderStyle.FixedSingle), tool.BorderStyle)
            Next
        Next
    End Sub

    <Fact>
    Public Sub Position_FirstClickMovesToTheBottomEdgeAndTheNextBack()
        Toolbox.Show()
        Press(Toolbox.btn_position)
        ' The bottom position is 70 pixels above the screen's lower edge, and the arrow flips to
        ' point back up.
        Assert.Equal(Screen.PrimaryScreen.Bounds.Height - 70, Toolbox.Top)
        Assert.Equal("▲", Toolbox.btn_position.Text)
        Press(Toolbox.btn_position)
        Assert.Equal(0, Toolbox.Top)
        Assert.Equal("▼", Toolbox.btn_position.Text)
    End Sub

    <Fact>
    Public Sub Clock_ShowsTheCurrentHourMinuteAndSecond()
        Toolbox.Show()
        Dim before As Date = Now
        Pump()
        ' The time is read both before and after the Pump, so a change of second in between still
        ' passes.
        Assert.Contains(Toolbox.time.Text & Toolbox.time_sec.Text, {Format(before, "hh：mmss"), Format(Now, "hh：mmss")})
    End Sub

    <Fact>
    Public Sub About_OpensWithNameAndVersionAndItsButtonClosesIt()
        Toolbox.Show()
        Press(Toolbox.btn_about)
        Dim about As Paint_About = Global.Paint_3.My.Forms.Paint_About
        ' The Pump lets the About window show before it is checked.
        Pump()
        Assert.True(about.Visible)
        Assert.Equal("關於", about.Text)
        Assert.Contains("Paint3", about.lab_name.Text)
        Assert.Contains("1.0.0.0", about.lab_name.Text)
        ' Pressing OK must close and dispose the window.
        about.btn_ok.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub
End Class
