Public Class ShapeSelection
    Dim shagX, shagY As Single
    Dim X, Y, m_PanelNumb As Integer
    ''' <summary>
    ''' Maps a click to a 1-based cell: (100, 60) gives column 4 (100 / 29.4) and row 3 (60 / 27.3).
    ''' </summary>
    Private Sub ShapeSelection_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        X = Math.Floor(e.X / Me.shagX) + 1
        Y = Math.Floor(e.Y / Me.shagY) + 1
        ' DialogResult ends ShowDialog without disposing the picker; a plain Hide leaves the owner
        ' disabled under Mono.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
    WriteOnly Property PanelNumber() As Integer
        Set(ByVal Value As Integer)
            m_PanelNumb = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()

        ' Вызов требуется для конструктора форм Windows Forms.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        m_PanelNumb = 1
        shagX = Me.ClientSize.Width / 14
        ' The fixed steps replace the computed ones, so the grid does not follow ClientSize.
        shagX = 29.4
        shagY = Me.ClientSize.Height / 4
        shagY = 27.3

        X = 1
        Y = 1
    End Sub
    ReadOnly Property shX() As Integer
        Get
            shX = X
        End Get
    End Property
    ReadOnly Property shY() As Integer
        Get
            shY = Y
        End Get
    End Property

End Class
