''' <summary>
''' Draws a polygon outline as solid gray under white dashes, and copies a buffer bitmap to a
''' graphics surface at the origin. Neither method keeps state; the caller supplies the surface.
''' </summary>
Public Class Ant
    ' ///////////////////////////////////////////////////////////////////////////////////////////////////
    ' (void)     Dr                  (ByRef m_gr As Graphics, ByRef m_BufferBitmap As Bitmap,ByVal Points() As Point)
    Public Sub Dr(ByRef m_gr As Graphics, ByRef m_BufferBitmap As Bitmap, ByVal Points() As Point)
        Dim dashValues() As Single = {5, 5} '设置长度
        Dim DashPen2 As Pen = New Pen(Color.White, 1)
        Dim DashPen As Pen = New Pen(Color.Gray, 1)
        DashPen2.DashStyle = Drawing2D.DashStyle.Dash
        DashPen2.DashPattern = dashValues
        ' Gray is drawn first so the white dashes land on top, leaving gray in the 5-pixel gaps.
        m_gr.DrawPolygon(DashPen, Points)
        m_gr.DrawPolygon(DashPen2, Points)
        dashValues = Nothing
        DashPen2.Dispose()
        DashPen.Dispose()
        '绘制闭合多边形
    End Sub

    Public Sub DrawForm(ByRef m_gr As Graphics, ByRef m_BufferBitmap As Bitmap)
        ' With no buffer, nothing is drawn.
        If Not m_BufferBitmap Is Nothing Then
            m_gr.DrawImage(m_BufferBitmap, 0, 0)
        End If
    End Sub

End Class
