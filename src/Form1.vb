' A form where the user sets a rectangle, either with the numeric fields or by dragging on Pic11,
' and sets shape parameters; the generator then traces a polyline inside that rectangle. gener
' copies the numeric fields into the shared sets, calls igen.MainInput and copies
' igen.resultX/resultY into the shared linecoord array. DR0 and Button5 draw linecoord, and
' Button3 writes it to a text file, so each of them calls gener first. A drag updates the fields
' and pnts, and releasing the mouse either regenerates or crops the shown image to the clipboard.
Imports System.Drawing.Drawing2D
Public Class Form1
    Dim StartPointpr As Point
    Dim EndPointpr As Point
    Dim m_BufferBitmap As Bitmap
    Dim m_BufferGraphics As Graphics
    Dim m_gr As Graphics
    ''' <summary>
    ''' Five corners of the dragged rectangle: top-left, top-right, bottom-right, bottom-left, then
    ''' top-left again to close the outline. cuttoclipboard reads pnts(0) and pnts(2) after the drag
    ''' ends.
    ''' </summary>
    Dim pnts As Point() = New Point(4) {}
    ''' <summary>
    ''' Set to 1 by MouseDown and to 0 by MouseUp, so MouseMove only reacts while a button is held.
    ''' </summary>
    Dim HasCapture As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        gener()
        DR0(Pic11)

    End Sub

    Public Sub New()

        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()

        ' Generator defaults. dens starts equal to logicalX, matching how NumericUpDown3 follows
        ' NumericUpDown1 while CheckBox1 is unchecked.
        sets.shapes = 3
        sets.shapes1 = 0
        sets.shpparam1 = 0
        sets.shpparam2 = 0
        sets.shpparam3 = 0
        sets.shpar1 = 0
        sets.shpar2 = 0
        sets.shpar3 = 0
        sets.povorxy = 1
        sets.orientxy = 1
        sets.distort = 50
        sets.logicalX = 300
        sets.logicalY = 290
        sets.offsetlogicalX = 30
        sets.offsetlogicalY = 40
        sets.dens = sets.logicalX
        sets.Alpha = midlleofangle
        sets.prospect = 50

        ' Добавьте код инициализации под вызовом InitializeComponent.
        m_BufferBitmap = Pic11.Image
        Dim w As Integer = Pic11.Width
        Dim h As Integer = Pic11.Height
        ' The designer image, if any, is scaled into a new bitmap the size of Pic11, so
        ' m_BufferBitmap always matches the control's size.
        Dim bm As New Bitmap(w, h)
        m_BufferGraphics = Graphics.FromImage(bm)
        If Not m_BufferBitmap Is Nothing Then
            m_BufferGraphics.DrawImage(m_BufferBitmap, 0, 0, w, h)

        End If
        m_BufferBitmap = bm
        ' Graphics taken straight from the control surface, so whatever is drawn with it lasts
        ' only until the next repaint.
        m_gr = Pic11.CreateGraphics


        ' Setting NumericUpDown1 also raises its ValueChanged handler, which may copy the value
        ' into NumericUpDown3 as well.
        NumericUpDown1.Value = sets.logicalX
        NumericUpDown2.Value = sets.logicalY
        NumericUpDown3.Value = sets.logicalX
        NumericUpDown4.Value = sets.offsetlogicalX
        NumericUpDown5.Value = sets.offsetlogicalY
        drawcolor = System.Drawing.Color.FromArgb(255, 0, 255, 0)
        Label7.BackColor = drawcolor
        Label6.BackColor = Pic11.BackColor


    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The dialog's values are copied into sets after it closes, and the shape is then
        ' regenerated and redrawn.
        shtempl.ShowDialog(Me)
        sets.shapes = shtempl.Shape0
        sets.shapes1 = shtempl.Shape1
        sets.shpparam1 = shtempl.shpparam1
        sets.shpparam2 = shtempl.shpparam2
        sets.shpparam3 = shtempl.shpparam3
        sets.shpar1 = shtempl.shpar1
        sets.shpar2 = shtempl.shpar2
        sets.shpar3 = shtempl.shpar3
        sets.distort = shtempl.distort
        sets.orientxy = shtempl.orientxy
        sets.povorxy = shtempl.povorxy
        sets.prospect = shtempl.prospect
        sets.Alpha = shtempl.Alpha

        gener()
        DR0(Pic11)

    End Sub

    Private Sub Pic11_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic11.MouseDown
        HasCapture = 1
        StartPointpr.X = e.X
        EndPointpr.X = e.X
        StartPointpr.Y = e.Y
        EndPointpr.Y = e.Y
    End Sub

    Private Sub Pic11_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic11.MouseMove
        If HasCapture = 0 Then
            Exit Sub
        End If
        EndPointpr.X = e.X
        EndPointpr.Y = e.Y

        ' Corners are normalised so the drag direction does not matter: a drag from (200,150) to
        ' (120,90) gives pnts(0)=(120,90), pnts(1)=(200,90), pnts(2)=(200,150) and
        ' pnts(3)=(120,150).
        pnts(0).X = min(StartPointpr.X, EndPointpr.X)
        pnts(0).Y = min(StartPointpr.Y, EndPointpr.Y)
        pnts(1).X = (pnts(0).X + Math.Abs(StartPointpr.X - EndPointpr.X))
        pnts(1).Y = pnts(0).Y
        pnts(2).X = pnts(1).X
        pnts(2).Y = (pnts(0).Y + Math.Abs(StartPointpr.Y - EndPointpr.Y))
        pnts(3).X = pnts(0).X
        pnts(3).Y = pnts(2).Y
        pnts(4).X = pnts(0).X
        pnts(4).Y = pnts(0).Y
        ' Skipped only when both sides are under 5 pixels; a 3 by 40 drag still updates the
        ' fields. pnts is already updated at this point, even when the move is skipped.
        If ((Math.Abs(pnts(0).X - pnts(1).X) < 5) And (Math.Abs(pnts(0).Y - pnts(3).Y) < 5)) Then Exit Sub


        ' Width and height go to NumericUpDown1 and NumericUpDown2, and the top-left corner to the
        ' offset fields.
        NumericUpDown1.Value = Math.Abs(StartPointpr.X - EndPointpr.X)
        NumericUpDown2.Value = Math.Abs(StartPointpr.Y - EndPointpr.Y)
        If CheckBox1.Checked = False Then
            NumericUpDown3.Value = NumericUpDown1.Value
        End If

        NumericUpDown4.Value = pnts(0).X
        NumericUpDown5.Value = pnts(0).Y

        ' Pic11 is repainted from its image first, which clears the outline left by the previous
        ' move before Anti.Dr is called with the new corners.
        Pic11.Refresh()

        Anti.Dr(m_gr, m_BufferBitmap, pnts)

    End Sub

    Private Sub Pic11_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic11.MouseUp
        HasCapture = 0
        ' The left button regenerates the shape in the dragged area; any other button copies that
        ' area of the current image to the clipboard.
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            gener()
            DR0(Pic11)
        Else
            cuttoclipboard()
        End If


    End Sub
    ''' <summary>
    ''' When the two values are equal, a2 is returned, which is the same number.
    ''' </summary>
    Function min(ByVal a1 As Integer, ByVal a2 As Integer) As Integer
        Dim a As Integer
        If a1 < a2 Then
            a = a1
        Else
            a = a2
        End If
        Return a
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Nothing is saved when the generator returns linelength under 2. Each point is written as
        ' one line in the form "X , Y".
        gener()
        If igen.linelength < 2 Then
            Exit Sub
        End If

        SaveFile.Filter = "Text Files (*.txt)|*.txt"
        SaveFile.Title = "Save File"
        SaveFile.OverwritePrompt = True

        Dim i As Integer
        If SaveFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim objWriter As New System.IO.StreamWriter(SaveFile.FileName)

            For i = 0 To UBound(linecoord)
                objWriter.Write(linecoord(i).X & " , " & linecoord(i).Y & vbCrLf)
            Next

            objWriter.Flush()
            objWriter.Close()

        End If
        DR0(Pic11)

    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        ' Keeps density equal to width unless CheckBox1 frees it.
        If CheckBox1.Checked = False Then
            NumericUpDown3.Value = NumericUpDown1.Value
        End If
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        End
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        gener()

        Dim nwdrcol As Color = Label7.BackColor

        Dim wd As Integer = Convert.ToInt32(NumericUpDown6.Value)

        Dim Pen1 As Pen = New Pen(nwdrcol, wd)


        ' The bitmap must hold the whole shape. With Pic11 400 wide, width 300 plus offset 30
        ' gives 330, so 400 is used; width 500 plus offset 30 gives 530, so 540 is used.
        Dim hnl As Integer = UBound(linecoord) - 1
        Dim nex As Integer = NumericUpDown1.Value + NumericUpDown4.Value
        Dim ney As Integer = NumericUpDown2.Value + NumericUpDown5.Value
        Dim wdx As Integer = Pic11.Width

        If nex > wdx Then
            nex = nex + 10
        Else
            nex = wdx
        End If
        Dim wdy As Integer = Pic11.Height
        If ney > wdy Then
            ney = ney + 10
        Else
            ney = wdy
        End If
        Dim buffer As New Bitmap(nex, ney)
        Dim g As Graphics = Graphics.FromImage(buffer)
        Dim i As Integer
        g.Clear(Pic11.BackColor)
        For i = 0 To (hnl)
            g.DrawLines(Pen1, linecoord)
        Next
        g.Dispose()
        Pen1.Dispose()
        ' The bitmap stays as Pic11.Image and is also placed on the clipboard.
        Pic11.Image = buffer
        System.Windows.Forms.Clipboard.SetDataObject(buffer, True)

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

        ColorDialog1.ShowDialog(Me)
        Label6.BackColor = ColorDialog1.Color
        ' The new colour becomes Pic11.BackColor, which DR0 and Button5 use to clear their
        ' bitmaps.
        Pic11.BackColor = Label6.BackColor
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        ColorDialog1.ShowDialog(Me)
        Label7.BackColor = ColorDialog1.Color
        drawcolor = Label7.BackColor
    End Sub
    ''' <summary>
    ''' ReDim to linelength gives linelength+1 points, indexed 0 to linelength, so resultX and
    ''' resultY are read up to that index.
    ''' </summary>
    Private Sub gener()

        sets.logicalX = Convert.ToInt32(NumericUpDown1.Value)
        sets.logicalY = Convert.ToInt32(NumericUpDown2.Value)
        sets.dens = Convert.ToInt32(NumericUpDown3.Value)
        sets.offsetlogicalX = Convert.ToInt32(NumericUpDown4.Value)
        sets.offsetlogicalY = Convert.ToInt32(NumericUpDown5.Value)
        igen.MainInput(sets.dens, sets.logicalX, sets.logicalY, sets.offsetlogicalX, sets.offsetlogicalY, sets.shapes, sets.shapes1, sets.shpparam1, sets.shpparam2, sets.shpparam3, sets.shpar1, sets.shpar2, sets.shpar3, sets.orientxy, sets.povorxy, sets.Alpha, sets.prospect, sets.distort)
        ReDim linecoord(igen.linelength)
        Dim me1 As Integer
        For me1 = 0 To UBound(linecoord)
            linecoord(me1).X = igen.resultX(me1)
            linecoord(me1).Y = igen.resultY(me1)
        Next

    End Sub
    ''' <summary>
    ''' The image is rebuilt on each call: a new bitmap the size of the control is cleared to its
    ''' back colour, and the polyline is drawn with the Label7 colour and a pen as wide as
    ''' NumericUpDown6.
    ''' </summary>
    Private Sub DR0(ByRef picBox As PictureBox)


        Dim nwdrcol As Color = Label7.BackColor

        Dim wd As Integer = Convert.ToInt32(NumericUpDown6.Value)
        Dim Pen1 As Pen = New Pen(nwdrcol, wd)
        picBox.Image = Nothing
        Dim width As Integer = picBox.Width
        Dim height As Integer = picBox.Height
        Dim buffer As New Bitmap(width, height)
        Dim g As Graphics = Graphics.FromImage(buffer)
        g.Clear(picBox.BackColor)
        g.DrawLines(Pen1, linecoord)
        g.Dispose()
        Pen1.Dispose()
        picBox.Image = buffer
        picBox.Refresh()

    End Sub


    Private Sub cuttoclipboard()
        If (Pic11.Image Is Nothing) Then
            Exit Sub
        End If
        ' Works on a copy of the shown image, so the crop does not depend on the control's own
        ' bitmap.
        Dim mb As New Bitmap(Pic11.Image)

        ' The crop uses the corners from the most recent drag, because MouseDown does not reset
        ' pnts. For example, pnts(0)=(120,90) and pnts(2)=(200,150) copy an 80 by 60 area whose
        ' top-left corner is at (120,90).
        Dim dx As Integer = pnts(2).X - pnts(0).X
        Dim dy As Integer = pnts(2).Y - pnts(0).Y
        If dx < 1 Or dy < 1 Then
            mb.Dispose()
            Exit Sub
        End If
        Dim b As New Bitmap(dx, dy)
        Dim g As Graphics = Graphics.FromImage(b)
        Dim cc As New Rectangle(pnts(0).X, pnts(0).Y, dx, dy)
        g.DrawImage(mb, 0, 0, cc, GraphicsUnit.Pixel)
        g.Dispose()
        mb.Dispose()
        Clipboard.SetDataObject(b, True)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        FormHelp.ShowDialog(Me)

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        FormAbout.ShowDialog(Me)

    End Sub
End Class
