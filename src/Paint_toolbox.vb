''' <summary>
''' Drives a screen-overlay drawing tool from a small toolbar form. Pressing the switch button
''' captures the whole screen into the shared bitmap bg, widens the toolbar into a strip across the
''' screen and opens the Paint_Draw canvas with bg as its image; pressing it again shrinks the
''' toolbar and closes the canvas. Six tool buttons each set drawMode to a number from 1 to 6 and
''' mark only their own button as pressed. The background buttons switch the canvas image between
''' the snapshot, a plain color and a loaded file. The save buttons write either the stored snapshot
''' or a new capture, and FileFormat chooses the encoder from the file extension.
''' </summary>
Public Class Paint_Toolbox
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' status is True while the canvas is open, and btn_switch flips it. position is True while the
    ''' toolbar is docked at the bottom of the screen, and btn_position flips it.
    ''' </summary>
    Dim status As Boolean = False, position As Boolean = False
    ''' <summary>
    ''' Sized to the primary screen when the form is constructed. It holds the most recent capture,
    ''' which btn_bgTrans restores and btn_saveBg writes to disk.
    ''' </summary>
    Dim bg As New Bitmap(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)
    ''' <summary>
    ''' Kept for the whole life of the form, so every capture redraws into the same bg bitmap
    ''' instead of creating a new one.
    ''' </summary>
    Dim bg_tmp As Graphics = Graphics.FromImage(bg)
    ''' <summary>
    ''' Stays 0 until Load sets it to 1. After that each value belongs to one button: 1 btn_curve, 2
    ''' btn_line, 3 btn_squareNoFill, 4 btn_squareFill, 5 btn_circleNoFill, 6 btn_circleFill.
    ''' </summary>
    Public drawMode As Short = 0
    ''' <summary>
    ''' Built from the icon handle of a resource bitmap. It is applied only while the canvas is open
    ''' and replaced by the default cursor when the canvas closes.
    ''' </summary>
    Dim cur As New Cursor(My.Resources.Paint_pen.GetHicon)

    ''' <summary>
    ''' The clock labels sit near the right edge of the screen. On a 1920-wide screen time is at
    ''' x=1830 and time_sec at x=1890, so they can be seen only after btn_switch widens the form.
    ''' Load also marks curve as pressed to match drawMode=1, but leaves the other buttons with
    ''' their designer look.
    ''' </summary>
    Private Sub Paint_Toolbox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Size = New Size(30, 70)     '設定主程式及按鈕的位置
        Me.time.Location = New Point(My.Computer.Screen.Bounds.Width - 90, 19)
        Me.time_sec.Location = New Point(My.Computer.Screen.Bounds.Width - 30, 19)

        drawMode = 1
        Me.btn_curve.BackColor = Color.FromArgb(230, 230, 230)
        Me.btn_curve.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub btn_switch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_switch.Click
        ' Runs on both branches. When the canvas opens, bg still holds the previous capture at
        ' this point, and the capture below then redraws that same bitmap object.
        Paint_Draw.draw.Image = bg              'set start bg
        If status Then              '若視窗已開啟，則關閉視窗及清除畫面
            Me.AutoScroll = False
            Me.Size = New Size(30, 55)         '主程式最小化
            ' Any pixel painted exactly White on the collapsed form shows through to the screen
            ' behind it.
            Me.TransparencyKey = Color.White
            Me.btn_switch.BorderStyle = BorderStyle.FixedSingle
            Me.Cursor = Cursors.Default
            Paint_Draw.Close()                  '關閉畫布
            status = False
        ElseIf status = False Then              ' 若視窗未開啟，則開啟視窗
            ' The toolbar is hidden during the capture so it does not appear in the saved
            ' background. The screen beneath is given time to repaint first, and Visible is restored
            ' only after CopyFromScreen returns.
            Me.Visible = False
            Application.DoEvents() : Threading.Thread.Sleep(100) : Application.DoEvents()
            Me.AutoScroll = True
            ' Copies from the screen origin into the bitmap origin, at full screen size.
            bg_tmp.CopyFromScreen(New Point(0, 0), New Point(0, 0), New Size(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height))          ' save bg
            Me.Visible = True
            Me.Cursor = cur                     ' set cursor to a pen
            ' On a 1920-wide screen this makes a 1920x70 strip, which brings the clock labels into
            ' view.
            Me.Size = New Size(My.Computer.Screen.Bounds.Width, 70)             '主程式最大化
            ' Clears the key, so while the canvas is open no color on the toolbar is see-through.
            Me.TransparencyKey = Nothing
            Me.btn_switch.BorderStyle = BorderStyle.Fixed3D
            Paint_Draw.Show()                   '開啟畫布
            status = True
        End If
    End Sub

    ''' <summary>
    ''' All six tool handlers follow the same pattern. Adding a tool means adding a new handler and
    ''' also resetting its button in every existing handler.
    ''' </summary>
    Private Sub btn_curve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_curve.Click
        '改變按鈕顏色及設定按鈕的值
        drawMode = 1
        ' The pressed look is light grey 230 with Fixed3D. Every other tool button is reset to
        ' White with FixedSingle.
        Me.btn_curve.BackColor = Color.FromArgb(230, 230, 230)
        Me.btn_curve.BorderStyle = BorderStyle.Fixed3D
        Me.btn_line.BackColor = Color.White
        Me.btn_line.BorderStyle = BorderStyle.FixedSingle
        Me.btn_squareNoFill.BackColor = Color.White
        Me.btn_squareNoFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_squareFill.BackColor = Color.White
        Me.btn_squareFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_circleNoFill.BackColor = Color.White
        Me.btn_circleNoFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_circleFill.BackColor = Color.White
        Me.btn_circleFill.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub btn_line_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_line.Click
        '改變按鈕顏色及設定按鈕的值
        drawMode = 2
        Me.btn_line.BackColor = Color.FromArgb(230, 230, 230)
        Me.btn_line.BorderStyle = BorderStyle.Fixed3D
        Me.btn_curve.BackColor = Color.White
        Me.btn_curve.BorderStyle = BorderStyle.FixedSingle
        Me.btn_squareNoFill.BackColor = Color.White
        Me.btn_squareNoFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_squareFill.BackColor = Color.White
        Me.btn_squareFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_circleNoFill.BackColor = Color.White
        Me.btn_circleNoFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_circleFill.BackColor = Color.White
        Me.btn_circleFill.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub btn_squareNoFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_squareNoFill.Click
        '改變按鈕顏色及設定按鈕的值
        drawMode = 3
        Me.btn_squareNoFill.BackColor = Color.FromArgb(230, 230, 230)
        Me.btn_squareNoFill.BorderStyle = BorderStyle.Fixed3D
        Me.btn_curve.BackColor = Color.White
        Me.btn_curve.BorderStyle = BorderStyle.FixedSingle
        Me.btn_line.BackColor = Color.White
        Me.btn_line.BorderStyle = BorderStyle.FixedSingle
        Me.btn_squareFill.BackColor = Color.White
        Me.btn_squareFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_circleNoFill.BackColor = Color.White
        Me.btn_circleNoFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_circleFill.BackColor = Color.White
        Me.btn_circleFill.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub btn_squareFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_squareFill.Click
        '改變按鈕顏色及設定按鈕的值
        drawMode = 4
        Me.btn_squareFill.BackColor = Color.FromArgb(230, 230, 230)
        Me.btn_squareFill.BorderStyle = BorderStyle.Fixed3D
        Me.btn_curve.BackColor = Color.White
        Me.btn_curve.BorderStyle = BorderStyle.FixedSingle
        Me.btn_line.BackColor = Color.White
        Me.btn_line.BorderStyle = BorderStyle.FixedSingle
        Me.btn_squareNoFill.BackColor = Color.White
        Me.btn_squareNoFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_circleNoFill.BackColor = Color.White
        Me.btn_circleNoFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_circleFill.BackColor = Color.White
        Me.btn_circleFill.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub btn_circleNoFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_circleNoFill.Click
        '改變按鈕顏色及設定按鈕的值
        drawMode = 5
        Me.btn_circleNoFill.BackColor = Color.FromArgb(230, 230, 230)
        Me.btn_circleNoFill.BorderStyle = BorderStyle.Fixed3D
        Me.btn_curve.BackColor = Color.White
        Me.btn_curve.BorderStyle = BorderStyle.FixedSingle
        Me.btn_line.BackColor = Color.White
        Me.btn_line.BorderStyle = BorderStyle.FixedSingle
        Me.btn_squareNoFill.BackColor = Color.White
        Me.btn_squareNoFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_squareFill.BackColor = Color.White
        Me.btn_squareFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_circleFill.BackColor = Color.White
        Me.btn_circleFill.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub btn_circleFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_circleFill.Click
        '改變按鈕顏色及設定按鈕的值
        drawMode = 6
        Me.btn_circleFill.BackColor = Color.FromArgb(230, 230, 230)
        Me.btn_circleFill.BorderStyle = BorderStyle.Fixed3D
        Me.btn_curve.BackColor = Color.White
        Me.btn_curve.BorderStyle = BorderStyle.FixedSingle
        Me.btn_line.BackColor = Color.White
        Me.btn_line.BorderStyle = BorderStyle.FixedSingle
        Me.btn_squareNoFill.BackColor = Color.White
        Me.btn_squareNoFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_squareFill.BackColor = Color.White
        Me.btn_squareFill.BorderStyle = BorderStyle.FixedSingle
        Me.btn_circleNoFill.BackColor = Color.White
        Me.btn_circleNoFill.BorderStyle = BorderStyle.FixedSingle
    End Sub

    ''' <summary>
    ''' The chosen pen color is kept here only as the button's BackColor. ColorDialog1 is shared
    ''' with btn_bgColor, so the dialog opens on whichever color was picked last from either button.
    ''' </summary>
    Private Sub btn_penColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_penColor.Click
        '改變顏色
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Me.btn_penColor.BackColor = Me.ColorDialog1.Color '改變按鈕顏色
        End If
    End Sub

    Private Sub Paint_Toolbox_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing the toolbar also closes the canvas, so the canvas is not left open on its own.
        Paint_Draw.Close()
    End Sub

    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        Me.Close()
    End Sub

    Private Sub btn_bgColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_bgColor.Click
        '改變顏色
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Me.btn_bgColor.BackColor = Me.ColorDialog1.Color '改變按鈕顏色
            ' The image is removed first, because otherwise it would cover the new BackColor.
            Paint_Draw.draw.Image = Nothing
            Paint_Draw.draw.BackColor = btn_bgColor.BackColor
        End If
    End Sub

    Private Sub btn_bgTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_bgTrans.Click
        ' Puts back the snapshot from the last time the canvas was opened, replacing a plain color
        ' or a loaded file.
        Paint_Draw.draw.Image = bg
    End Sub

    Private Sub btn_position_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_position.Click
        ' Toggles between the top and bottom of the screen. On a 1080-high screen the bottom
        ' position is y=1010, which is the screen height minus the 70-pixel toolbar height.
        If position Then
            btn_position.Text = "▼"
            Me.Location = New Point(0, 0)
            position = False
        ElseIf position = False Then
            btn_position.Text = "▲"
            Me.Location = New Point(0, My.Computer.Screen.Bounds.Height - 70)
            position = True
        End If

    End Sub

    Private Sub 關於ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Paint_About.Show()
    End Sub

    Private Sub btn_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_about.Click
        Paint_About.Show()
    End Sub

    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        ' Refresh invalidates the canvas form and its child controls and repaints them at once.
        ' The image and back color set by the background buttons are left unchanged.
        Paint_Draw.Refresh()
    End Sub

    Private Sub btn_saveBg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_saveBg.Click
        ' Cleared so the dialog does not offer the previous file name. The encoding follows the
        ' extension.
        SaveFileDialog1.FileName = Nothing
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Writes bg, the screen as it was when the canvas opened, not what has been drawn on
            ' it since.
            bg.Save(SaveFileDialog1.FileName, FileFormat(SaveFileDialog1.FileName))
        End If
    End Sub

    ''' <summary>
    ''' The extension is matched without regard to case. For example, "Shot.JPG" becomes ".jpg" and
    ''' gives Jpeg, while "notes.txt", or a name with no extension, falls to Case Else and gives
    ''' Png.
    ''' </summary>
    Private Function FileFormat(ByVal fileName As String) As Imaging.ImageFormat
        ' Image.Save(path) alone writes PNG whatever the extension; PNG stays for unknown ones.
        Select Case IO.Path.GetExtension(fileName).ToLower()
            Case ".bmp" : Return Imaging.ImageFormat.Bmp
            Case ".jpg", ".jpeg" : Return Imaging.ImageFormat.Jpeg
            Case ".gif" : Return Imaging.ImageFormat.Gif
            Case ".tif", ".tiff" : Return Imaging.ImageFormat.Tiff
            Case Else : Return Imaging.ImageFormat.Png
        End Select
    End Function

    Private Sub btn_saveScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_saveScreen.Click
        ' A separate local bitmap, so this capture leaves bg and the canvas background unchanged.
        ' It is disposed once saving is finished.
        Dim bg_screen As New Bitmap(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height)
        Dim bg_screen_tmp As Graphics = Graphics.FromImage(bg_screen)

        ' Hidden, and the canvas given time to repaint, so the saved image includes the canvas but
        ' not the toolbar.
        Me.Visible = False
        Application.DoEvents() : Threading.Thread.Sleep(100) : Application.DoEvents()
        bg_screen_tmp.CopyFromScreen(New Point(0, 0), New Point(0, 0), New Size(My.Computer.Screen.Bounds.Width, My.Computer.Screen.Bounds.Height))          ' save screen
        ' Disposed as soon as the capture is done, because nothing more is drawn into the bitmap.
        bg_screen_tmp.Dispose()
        Me.Visible = True

        SaveFileDialog1.FileName = Nothing
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            bg_screen.Save(SaveFileDialog1.FileName, FileFormat(SaveFileDialog1.FileName))
        End If
        ' Runs whether or not the dialog was confirmed, so a cancelled save still frees the
        ' bitmap.
        bg_screen.Dispose()
    End Sub

    Private Sub btn_openBg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_openBg.Click
        OpenFileDialog1.FileName = Nothing
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Replaces only the canvas image from the chosen file. bg is left unchanged, so
            ' btn_bgTrans can still return to the screen snapshot.
            Paint_Draw.draw.Load(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' 顯示現在時間
        time_sec.Text = Format(Now, "ss")
        ' "hh" is the 12-hour format, so at 14:05:09 the labels show 02：05 and 09. The separator
        ' is a full-width colon.
        time.Text = Format(Now, "hh") & "：" & Format(Now, "mm")
    End Sub
End Class
