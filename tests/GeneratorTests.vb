Imports TestShapes

''' <summary>
''' The rules of igshape.MainInput that the drawing jobs rest on, through the main window's
''' generator instance.
''' </summary>
Public Class GeneratorTests
    Private Shared Function Build(ByVal density As Integer, ByVal w As Integer, ByVal h As Integer, _
                                  Optional ByVal orientxy As Integer = 1, Optional ByVal povorxy As Integer = 1, _
                                  Optional ByVal Alpha As Integer = 180, Optional ByVal prospect As Integer = 50, _
                                  Optional ByVal distortion As Integer = 50, Optional ByVal shapes As Integer = 1) As Point()
        igen.MainInput(density, w, h, 10, 20, shapes, 0, 50, 50, 50, 0, 0, 0, orientxy, povorxy, Alpha, prospect, distortion)
        Build = Points()
    End Function

    Private Shared Function Points() As Point()
        Dim pnt(igen.linelength) As Point
        For i As Integer = 0 To igen.linelength
            pnt(i) = New Point(igen.resultX(i), igen.resultY(i))
        Next
        Points = pnt
    End Function

    <Fact>
    Public Sub OutOfRangeSettingsFallBackToTheirDefaults()
        Dim expected() As Point = Build(60, 200, 100)
        Assert.Equal(expected, Build(60, 200, 100, orientxy:=2, povorxy:=0, prospect:=101, distortion:=-1))
        Assert.Equal(New Integer() {1, 1, 50, 50}, New Integer() {isets.orientxy, isets.povorxy, isets.prospect, isets.distort})
        Assert.Equal(expected, Build(60, 200, 100, orientxy:=-1, povorxy:=5, prospect:=-1, distortion:=101))
        ' In-range values are kept and change the outline.
        Assert.NotEqual(expected, Build(60, 200, 100, orientxy:=0, povorxy:=3, prospect:=80, distortion:=30))
        Assert.Equal(New Integer() {0, 3, 80, 30}, New Integer() {isets.orientxy, isets.povorxy, isets.prospect, isets.distort})
    End Sub

    <Fact>
    Public Sub OutlineIsClosedWithTwoPointsForEachDensityStep()
        Dim pnt() As Point = Build(50, 200, 100)
        Assert.Equal(100, igen.linelength)
        Assert.Equal(pnt(0), pnt(100))
        Assert.True(pnt.All(Function(p) p.X >= 10 And p.X <= 210 And p.Y >= 20 And p.Y <= 120))
        ' Density under 2 is taken as 2.
        pnt = Build(1, 200, 100)
        Assert.Equal(2, isets.contup)
        Assert.Equal(4, igen.linelength)
        Assert.Equal(pnt(0), pnt(4))
        ' The spinner's largest density still fits the point store.
        pnt = Build(100000, 200, 100)
        Assert.Equal(200000, igen.linelength)
        Assert.Equal(pnt(0), pnt(200000))
    End Sub

    <Fact>
    Public Sub TriangleSecondEdgePeaksAtItsShareOfTheDepthAtAnyDensity()
        ' Code 4's second edge rises to shpparam1 (50) % of the depth mid-length: y 20 + 99 / 2.
        For Each density As Integer In New Integer() {41, 201}
            Dim secondedge = Build(density, 200, 100, shapes:=4).Skip(density).Take(density)
            Assert.InRange(secondedge.Min(Function(p) p.Y), 69, 70)
        Next
    End Sub

    <Fact>
    Public Sub CamomileWithItsFirstSliderAtZeroBuildsAClosedOutline()
        ' At density 57 the arc window of code 21 has width 0, and one sample falls in it.
        igen.MainInput(57, 300, 290, 10, 20, 21, 0, 0, 50, 50, 0, 0, 0, 1, 1, 180, 50, 50)
        Dim pnt() As Point = Points()
        Assert.Equal(114, igen.linelength)
        Assert.Equal(pnt(0), pnt(114))
        Assert.True(pnt.All(Function(p) p.X >= 10 And p.X <= 310 And p.Y >= 20 And p.Y <= 310))
    End Sub

    <Fact>
    Public Sub BothSizesZeroKeepThePreviousOutline()
        Dim pnt() As Point = Build(30, 200, 100)
        Build(80, 0, 0)
        Assert.Equal(30, isets.contup)
        Assert.Equal(pnt, Points())
        ' One size alone at 0 still builds.
        Build(80, 0, 100)
        Assert.Equal(160, igen.linelength)
    End Sub

    <Fact>
    Public Sub RotationTurnsTheOutlineAboutItsCentre()
        ' Code 0 with parameters 0 is the full rectangle.
        Dim straight() As Point = Build(100, 200, 100, shapes:=0)
        Dim turned() As Point = Build(100, 200, 100, Alpha:=270, shapes:=0)
        ' A quarter turn about the centre (110, 70) swaps the extents.
        Assert.InRange(turned.Min(Function(p) p.X), 59, 61)
        Assert.InRange(turned.Max(Function(p) p.X), 159, 161)
        Assert.InRange(turned.Min(Function(p) p.Y), -31, -29)
        Assert.InRange(turned.Max(Function(p) p.Y), 169, 171)
        Assert.Equal(straight, Build(100, 200, 100, Alpha:=180, shapes:=0))
        Assert.Equal(10, straight.Min(Function(p) p.X))
        Assert.InRange(straight.Max(Function(p) p.X), 209, 210)
    End Sub
End Class
