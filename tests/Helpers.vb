Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared steps of the tests: the main window as My.Application creates it, mouse events on a
''' control, answering a modal window, and reading pictures.
''' </summary>
Module Helpers
    Function MainForm() As Global.TestShapes.Form1
        Dim f As Global.TestShapes.Form1 = Global.TestShapes.My.MyProject.Forms.Form1
        f.Show()
        MainForm = f
    End Function

    ''' <summary>
    ''' Raises MouseDown, MouseMove or MouseUp on the control as a user's mouse would.
    ''' </summary>
    Sub Mouse(ByVal ctl As Control, ByVal name As String, ByVal button As MouseButtons, ByVal x As Integer, ByVal y As Integer)
        Dim m As MethodInfo = GetType(Control).GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic)
        m.Invoke(ctl, New Object() {New MouseEventArgs(button, 1, x, y, 0)})
    End Sub

    ''' <summary>
    ''' Runs answer on the next modal window that opens, the newest where one opens over another,
    ''' from a timer of the modal loop.
    ''' </summary>
    Sub WhenModal(ByVal answer As Action(Of Form))
        Dim t As New Timer()
        t.Interval = 100
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToArray()
                                   If f.Modal AndAlso f.Visible Then
                                       t.Stop()
                                       t.Dispose()
                                       answer(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' The picture the program last put on the clipboard: Mono's X11 clipboard keeps it in-process
    ''' and does not hand images back through Clipboard.GetImage.
    ''' </summary>
    Function ClipboardImage() As Bitmap
        Dim x11 As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")
        Dim data As Object = x11.GetField("Clipboard", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        ClipboardImage = data.GetType().GetField("image_source", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(data)
    End Function

    ''' <summary>
    ''' The smallest rectangle holding every pixel of the picture that differs from its background.
    ''' </summary>
    Function DrawnBounds(ByVal bmp As Bitmap, ByVal background As Color) As Rectangle
        Dim minx As Integer = Integer.MaxValue, miny As Integer = Integer.MaxValue, maxx As Integer = -1, maxy As Integer = -1
        For y As Integer = 0 To bmp.Height - 1
            For x As Integer = 0 To bmp.Width - 1
                If bmp.GetPixel(x, y).ToArgb() <> background.ToArgb() Then
                    minx = Math.Min(minx, x) : maxx = Math.Max(maxx, x)
                    miny = Math.Min(miny, y) : maxy = Math.Max(maxy, y)
                End If
            Next
        Next
        If maxx < 0 Then Return Rectangle.Empty
        DrawnBounds = Rectangle.FromLTRB(minx, miny, maxx + 1, maxy + 1)
    End Function

    ''' <summary>
    ''' The outline of a picture as text: one character a pixel, "#" where it differs from the
    ''' background at the top-left corner.
    ''' </summary>
    Function Outline(ByVal img As Image) As String
        Dim bmp As New Bitmap(img)
        Dim background As Integer = bmp.GetPixel(0, 0).ToArgb()
        Dim sb As New System.Text.StringBuilder()
        For y As Integer = 0 To bmp.Height - 1
            For x As Integer = 0 To bmp.Width - 1
                sb.Append(If(bmp.GetPixel(x, y).ToArgb() = background, "."c, "#"c))
            Next
        Next
        Outline = sb.ToString()
    End Function
End Module
