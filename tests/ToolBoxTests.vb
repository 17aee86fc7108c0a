Imports TestShapes

''' <summary>
''' The ToolBox dialog as the program creates it (declModule.shtempl).
''' </summary>
Public Class ToolBoxTests
    <Fact>
    Public Sub PreviewsFollowTheComponentsAndShowTheirSum()
        Dim d As ShapeTemplates = shtempl
        d.RadioButton50.Checked = True
        d.RadioButton9.Checked = True
        Dim oval As String = Outline(d.PictureBox2.Image)
        d.RadioButton8.Checked = True
        Dim rombus As String = Outline(d.PictureBox2.Image)
        Assert.NotEqual(oval, rombus)
        ' The second component's Rectangle with parameters 0 adds nothing to the sum.
        Assert.Equal(rombus, Outline(d.PictureBox1.Image))
        Assert.Equal(1, isets.shapes)
        Assert.Equal(0, isets.shapes1)
        d.RadioButton9.Checked = True
        Assert.Equal(oval, Outline(d.PictureBox1.Image))
    End Sub
End Class
