<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user does, letting the forms catch up before each step: presses and drags go through the controls' own
''' mouse and click events, a dialog is answered from a timer while it is open, and the screen is
''' read back. Each test starts with new default instances and disposes them at its end.
''' </summary>
Public MustInherit Class FormsTest
    Implements IDisposable

    Protected ReadOnly Property Toolbox As Paint_Toolbox
        Get
            Return Global.Paint_3.My.Forms.Paint_Toolbox
        End Get
    End Property

    Protected ReadOnly Property Canvas As Paint_Draw
        Get
            Return Global.Paint_3.My.Forms.Paint_Draw
        End Get
    End Property

    ''' <summary>The six tool buttons, in the order of their drawMode 1 to 6.</summary>
    Protected ReadOnly Property Tools As PictureBox()
        Get
            Return {Toolbox.btn_curve, Toolbox.btn_line, Toolbox.btn_squareNoFill, Toolbox.btn_squareFill, Toolbox.btn_circleNoFill, Toolbox.btn_circleFill}
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.Paint_3.My.Forms.Paint_About = Nothing
        Global.Paint_3.My.Forms.Paint_Draw = Nothing
        Global.Paint_3.My.Forms.Paint_Toolbox = Nothing
        Pump()
    End Sub

    Protected Shared Sub Pump()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>The left button goes down at the first point, moves through the rest and comes up at the last.</summary>
    Protected Shared Sub Drag(ByVal c As Control, ByVal ParamArray path As Point())
        Pump()
        Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, path(0).X, path(0).Y, 0))
        For Each p As Point In path.Skip(1)
            Raise(c, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, p.X, p.Y, 0))
        Next
        Raise(c, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, path.Last.X, path.Last.Y, 0))
    End Sub

    Protected Shared Sub Press(ByVal c As Control)
        Drag(c, New Point(5, 5))
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Protected Shared Function Controls(ByVal c As Control) As List(Of Control)
        Controls = New List(Of Control)
        For Each k As Control In c.Controls
            Controls.Add(k)
            Controls.AddRange(Controls(k))
        Next
    End Function

    ''' <summary>Once the next dialog is open, pick runs on it and then its button of that text is clicked.</summary>
    Protected Shared Sub Answer(ByVal button As String, Optional ByVal pick As Action(Of Form) = Nothing)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                               If Not f.Modal Then Return
                               t.Dispose()
                               If pick IsNot Nothing Then pick(f)
                               CType(Controls(f).First(Function(k) TypeOf k Is Button AndAlso k.Text = button), Button).PerformClick()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Picks the blue swatch of the colour dialog's base colours.</summary>
    Protected Shared Sub PickBlue(ByVal f As Form)
        Press(Controls(f).First(Function(k) k.GetType.Name = "SmallColorControl" AndAlso k.Location = New Point(100, 84)))
    End Sub

    ''' <summary>Returns a file dialog's picker that types the file name.</summary>
    Protected Shared Function TypeName(ByVal file As String) As Action(Of Form)
        Return Sub(f)
                   Dim label As Control = Controls(f).First(Function(k) k.Text = "File name:")
                   Controls(f).First(Function(k) TypeOf k Is ComboBox AndAlso k.Top = label.Top).Text = file
               End Sub
    End Function

    Protected Shared Function ScreenPixel(ByVal x As Integer, ByVal y As Integer) As Integer
        Pump()
        Using b As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(b)
            g.CopyFromScreen(x, y, 0, 0, New Size(1, 1))
            Return b.GetPixel(0, 0).ToArgb
        End Using
    End Function
End Class
