''' <summary>
''' Turns shape settings into one outline of integer points. MainInput validates its arguments and
''' writes them into the shared isets. generate then prepares bord and calls linebuildingmodule(1),
''' which has bord.resul fill the shared rtn array. Those points are copied into rows 0 and 1 of
''' rtn1 and rotated about the rectangle centre when Alpha differs from midlleofangle. Callers read
''' the result through linelength, resultX and resultY, which stay unchanged until the next
''' successful MainInput.
''' </summary>
Public Class igshape
    'контуры с 2 до 128
    Dim colorr, contup, contupd As Integer
    Dim reco() As Integer
    Dim bord As Bordercl
    Private Sub generate()
        bord.init()
        bord.borderinst()
        amountoflines1 = 1
        linebuildingmodule(1)
    End Sub

    ''' <summary>
    ''' Reads the shared rtn1 directly, so i is valid only from 0 to linelength.
    ''' </summary>
    Function resultX(ByVal i As Integer) As Integer
        resultX = rtn1(0, i)
    End Function
    Function resultY(ByVal i As Integer) As Integer
        resultY = rtn1(1, i)
    End Function

    ''' <summary>
    ''' iDefault fills isets before Bordercl is created, so bord starts from those defaults.
    ''' </summary>
    Public Sub New()
        iDefault()

        bord = New Bordercl()
    End Sub

    Dim amountoflines1, linelength1 As Integer
    ''' <summary>
    ''' Holds UBound(rtn), the last valid index, so the point count is linelength + 1.
    ''' </summary>
    ReadOnly Property linelength() As Integer
        Get
            linelength = linelength1
        End Get
    End Property
    Public Sub MainInput(ByVal density As Integer, ByVal logicalX As Integer, _
                         ByVal logicalY As Integer, ByVal offsetlogicalX As Integer, _
                         ByVal offsetlogicalY As Integer, ByVal shapes As Integer, _
                         ByVal shapes1 As Integer, ByVal shpparam1 As Integer, _
                         ByVal shpparam2 As Integer, ByVal shpparam3 As Integer, _
                         ByVal shpar1 As Integer, ByVal shpar2 As Integer, _
                         ByVal shpar3 As Integer, ByVal orientxy As Integer, _
                         ByVal povorxy As Integer, ByVal Alpha As Integer, _
                         ByVal prospect As Integer, ByVal distortion As Integer)

        ' With both sizes zero the call returns early, leaving isets and the previous outline
        ' unchanged.
        If (logicalX = 0 And logicalY = 0) Then Exit Sub
        'From TrackBar 
        If density < 2 Then
            ' Any density below 2 becomes 2; there is no upper clamp here, so the rtn1 bound is
            ' the limit.
            isets.contup = 2
        Else : isets.contup = density
        End If

        ' number blines. ET AL           
        isets.numblines = 1

        'параметры главного прямоугольника.
        isets.logicalX = logicalX
        isets.logicalY = logicalY

        'базовый шаблон формы.
        isets.shapes = shapes
        isets.shapes1 = shapes1
        isets.shpparam1 = shpparam1
        isets.shpparam2 = shpparam2
        isets.shpparam3 = shpparam3
        isets.shpar1 = shpar1
        isets.shpar2 = shpar2
        isets.shpar3 = shpar3


        'перемещение.
        isets.offsetlogicalX = offsetlogicalX
        isets.offsetlogicalY = offsetlogicalY


        isets.Alpha = Alpha

        'ориентация.
        If orientxy < 0 Or orientxy > 1 Then
            ' orientxy outside 0..1 and povorxy outside 1..4 both fall back to 1.
            isets.orientxy = 1
        Else : isets.orientxy = orientxy
        End If
        If povorxy < 1 Or povorxy > 4 Then
            isets.povorxy = 1
        Else : isets.povorxy = povorxy
        End If

        'искажение перспективы.
        If distortion < 0 Or distortion > 100 Then
            ' distortion and prospect outside 0..100 both fall back to 50.
            isets.distort = 50
        Else : isets.distort = distortion
        End If
        If prospect < 0 Or prospect > 100 Then
            isets.prospect = 50
        Else : isets.prospect = prospect
        End If


        ' generate reads everything from isets, so all fields must be assigned before this call.
        generate()
    End Sub
    Private Sub linebuildingmodule(ByVal i As Integer)
        Dim j As Integer
        Dim step_x, step_y As Single
        contup = isets.contup
        contupd = isets.contup - 1

        ' step. 
        step_x = (isets.logicalX * (100 - isets.outlinepercent) / 100) / isets.numblines
        ' With the defaults of 20 percent and one line, logicalX 8000 gives step_x = 8000 * 80 /
        ' 100 = 6400.
        step_y = (isets.logicalY * (100 - isets.outlinepercent) / 100) / isets.numblines
        If isets.outlproportion = 1 Then
            ' Keeps the smaller of the two steps in step_x; step_y is left unchanged.
            step_x = IIf(step_x > step_y, step_y, step_x)
        End If
        ' For i = 1 every (i - 1) term is zero, so bord.resul gets the plain sizes and offsets.
        bord.resul(isets.logicalX - ((i - 1) * step_x), _
            isets.logicalY - ((i - 1) * step_y), _
            isets.offsetlogicalX + ((i - 1) * step_x / 2), _
            isets.offsetlogicalY + ((i - 1) * step_y / 2))
        linelength1 = UBound(rtn)
        'Заполнение массива-холста.
        For j = 0 To linelength1
            rtn1(0, j) = rtn(j).x
            rtn1(1, j) = rtn(j).y

        Next
        'Поворот массива-холста на указанный угол.
        If isets.Alpha <> midlleofangle Then
            rotate(linelength1, isets.Alpha)
        End If


    End Sub
    Private Sub rotate(ByVal linelength As Integer, ByVal Alpha As Integer)
        Dim b As Single
        Dim a As Integer
        Dim sinAlpha, cosAlpha, nx, ny, dx, dy As Double
        ' Rotates about the centre of the offset rectangle; for example, 8000 by 5000 with no
        ' offset gives the centre (4000, 2500).
        b = (Alpha - midlleofangle) * PI / 180
        nx = isets.logicalX / 2 + isets.offsetlogicalX
        ny = isets.logicalY / 2 + isets.offsetlogicalY
        sinAlpha = Math.Sin(b)
        cosAlpha = Math.Cos(b)
        For a = 0 To linelength
            dx = rtn1(0, a) - nx
            dy = rtn1(1, a) - ny
            ' dx and dy hold the pre-rotation coordinates, so the second assignment is not
            ' affected by the first; the results are rounded into the Integer array.
            rtn1(0, a) = nx + dx * cosAlpha - dy * sinAlpha
            rtn1(1, a) = ny + dx * sinAlpha + dy * cosAlpha
        Next
    End Sub
End Class
