''' <summary>
''' Holds program-wide shared state: a settings record, single instances of igshape, ShapeTemplates
''' and Ant, a point array, a color and one constant, all readable and writable from any code in the
''' project.
''' </summary>
Module declModule


    Public sets As Setings = New Setings

    Public igen As igshape = New igshape
    Public shtempl As ShapeTemplates = New ShapeTemplates
    Public Anti As Ant = New Ant


    ''' <summary>
    ''' Setings is a value type, so assigning sets to a local variable copies it; edits must go
    ''' through sets itself to persist.
    ''' </summary>
    Public Structure Setings
        Dim logicalX As Integer
        Dim logicalY As Integer
        Dim offsetlogicalX As Integer
        Dim offsetlogicalY As Integer
        Dim dens As Integer
        Dim orientxy As Integer
        Dim distort As Integer
        Dim prospect As Integer
        Dim povorxy As Integer

        Dim shapes As Integer
        Dim shapes1 As Integer
        Dim shpparam1 As Integer
        Dim shpparam2 As Integer
        Dim shpparam3 As Integer
        Dim shpar1 As Integer
        Dim shpar2 As Integer
        Dim shpar3 As Integer
        Dim Alpha As Integer
    End Structure

    Public Structure POINTAPI
        Dim x As Integer
        Dim y As Integer
    End Structure
    ''' <summary>
    ''' Starts as Nothing and must be sized, for example with ReDim, before any element is used.
    ''' </summary>
    Public linecoord() As Point
    Public Const midlleofangle As Integer = 180
    Public drawcolor As Color
End Module
