''' <summary>
''' Program-wide settings, outline arrays and the single picker and generator instances.
''' </summary>
Module ideclmode

    Public Structure Quadro
        Dim x As Integer
        Dim y As Integer
        Dim x1 As Integer
        Dim y1 As Integer
    End Structure
    Public Structure isetings
        Dim contup As Integer                   'не более 128, не менее 2
        Dim contleft As Integer
        Dim numblines As Integer       'общее количество линий - созданное по числу контуров в pbgener
        Dim outlinepercent As Integer           'Процент ширины обрамления линий внутреннего контура по сравнению с линиями внешнего  (от 0 до 100)
        Dim outlproportion As Integer           'сохранение пропорции линий обрамления - по меньшей - в процентах
        Dim logicalX As Integer                 'Процент относительно pos0 Контура №1.
        Dim logicalY As Integer
        Dim offsetlogicalX As Integer           'Процент смещения Контура №1 от pos0 прямоугольника..
        Dim offsetlogicalY As Integer
        ''' <summary>
        ''' MainInput accepts only 0 or 1 and replaces anything else with 1.
        ''' </summary>
        Dim orientxy As Integer                 'ориентация внутр. и внешн. прямоугольников.
        Dim distort As Integer                  'процент, меньше - отрицательное перспективное искажение фигур
        Dim prospect As Integer                 'процент размерности в перспективном искажении фигур
        ''' <summary>
        ''' MainInput accepts 1 to 4 and replaces anything else with 1.
        ''' </summary>
        Dim povorxy As Integer                  'поворот осей прямоугольника по часовой стрелке
        Dim shapes As Integer                   'номер базового шаблона формы (0-3)
        Dim shapes1 As Integer                  'тип шаблона
        Dim shpparam1 As Integer                'параметр №1 для формы контура.
        Dim shpparam2 As Integer                'параметр №2 для формы контура.
        Dim shpparam3 As Integer                'параметр №3 для формы контура.
        Dim shpar1 As Integer                   'примерные значения параметров после вычислений по базовому шаблону.
        Dim shpar2 As Integer                   'примерные значения параметров после вычислений по базовому шаблону
        Dim shpar3 As Integer                   'примерные значения параметров после вычислений по базовому шаблону
        Dim Alpha As Integer                    'Угол поворота к положительному направлению
        Dim borderwidth As Integer              'ширина обрамления



    End Structure
    Public Structure structGeneral
        Dim Fnm As Integer
        Dim cl As Integer
        Dim Fup As Integer
        Dim Fdn As Integer
        Dim eqipotenzial As Integer
        Dim colorr As Integer
        Dim Width As Integer
    End Structure

    ''' <summary>
    ''' Masks for a GDI COLORREF, which keeps red in the low byte; green and blue need shifting down
    ''' by 8 and 16 after masking.
    ''' </summary>
    Public Const RMask As Integer = &HFF        '255
    Public Const GMask As Integer = &HFF00      '65280
    Public Const BMask As Integer = &HFF0000    '16711680


    'Константы: для процедуры CreatePolygonRgn
    Public Const WINDING As Short = 2

    Public Const PI As Single = 3.1415927
    Public Const e As Single = 2.71828
    Public Const pion180 As Single = 0.017453292  '/*(PI / 180)*/  
    Public Const twopi As Single = 6.2831853        '/*(PI * 2)*/
    Public Const piontwo As Single = 1.5707964      '/*(PI / 2)*/
    Public Const g180onpi As Double = 57.2958       '/*(180 / PI)*/

    ''' <summary>
    ''' Last point index rtn1 can hold, 2 * contup for the Density spinner's largest value 100000;
    ''' an outline with more than 200001 points makes the copy in linebuildingmodule throw.
    ''' </summary>
    Public Const maximumpointsselectiion As Integer = 200000
    ''' <summary>
    ''' One copy for the whole program: every new igshape resets it through iDefault, and MainInput
    ''' overwrites it.
    ''' </summary>
    Public isets As isetings
    Public Border(), bor(), rtn(), bor1() As Quadro
    ''' <summary>
    ''' Indexed (row, point): row 0 holds x and row 1 holds y.
    ''' </summary>
    Public rtn1(4, maximumpointsselectiion) As Integer
    Public shapeselect As New ShapeSelection
    ''' <summary>
    ''' Creating ig runs iDefault, so isets holds defaults once the module is first used.
    ''' </summary>
    Public ig As New igshape
    Public ilinecoord() As Point
    Public Declare Function PtInRegion Lib "gdi32" (ByVal hRgn As Integer, ByVal x As Integer, ByVal y As Integer) As Integer
    Public Declare Function CreatePolygonRgn Lib "gdi32" (ByRef lpPoint As POINTAPI, ByVal nCount As Integer, ByVal nPolyFillMode As Integer) As Integer
    Public Declare Function SetPixel Lib "gdi32" (ByVal hDC As Integer, ByVal x As Integer, ByVal y As Integer, ByVal crColor As Integer) As Integer
    Public Declare Function GetPixel Lib "gdi32" (ByVal hDC As Integer, ByVal x As Integer, ByVal y As Integer) As Integer
    Public Declare Function SelectObject Lib "gdi32" (ByVal hdc As IntPtr, ByVal hObject As IntPtr) As IntPtr
    Public Declare Function DeleteObject Lib "gdi32" (ByVal hObject As IntPtr) As Integer
    Public Declare Function DeleteDC Lib "gdi32" (ByVal hdc As IntPtr) As Integer
    Public Declare Function CreatePen Lib "gdi32" (ByVal nPenStyle As Integer, ByVal nWidth As Integer, ByVal crColor As Integer) As Integer
    Public Declare Function LineTo Lib "gdi32" (ByVal hDC As Integer, ByVal x2 As Integer, ByVal y2 As Integer) As Integer
    Public Declare Function MoveToEx Lib "gdi32" (ByVal hDC As Integer, ByVal x As Integer, ByVal y As Integer, ByRef oldPoint As POINTAPI) As Integer
    ''' <summary>
    ''' Leaves numblines untouched; linebuildingmodule divides by it, so it must be nonzero before
    ''' generating, which MainInput ensures by setting 1. Alpha 0 turns the outline half a turn,
    ''' since rotate measures from 180.
    ''' </summary>
    Public Sub iDefault()
        isets.contup = 41
        isets.contleft = 64
        isets.shapes = 3
        isets.shapes1 = 0
        isets.shpparam1 = 0
        isets.shpparam2 = 0
        isets.shpparam3 = 0
        isets.shpar1 = 0
        isets.shpar2 = 0
        isets.shpar3 = 0
        isets.povorxy = 1
        isets.orientxy = 1
        isets.distort = 50
        isets.logicalX = 8000
        isets.logicalY = 5000
        isets.offsetlogicalX = 0
        isets.offsetlogicalY = 0
        isets.outlinepercent = 20
        isets.outlproportion = 1
        isets.Alpha = 0
        isets.prospect = 50
        isets.borderwidth = 2


    End Sub


End Module
