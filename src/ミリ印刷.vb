''' <summary>
''' The prints draw in millimetres. With the page unit in millimetres, Mono's drawing places text as
''' if its x and y were points and sizes fonts in points at 96 dpi; so a print takes a unit as a
''' millimetre through the world transform instead, with its fonts in those units. On Windows the
''' page comes out the same.
''' </summary>
Friend Module ミリ印刷

    Friend Sub ミリ単位にする(ByVal g As Graphics)
        g.PageUnit = GraphicsUnit.Point
        g.ScaleTransform(72.0F / 25.4F, 72.0F / 25.4F)
    End Sub

    Friend Function 印刷Font(ByVal points As Single) As Font
        Return New Font("MS ゴシック", points * 25.4F / 72.0F, GraphicsUnit.World)
    End Function

    ' The row pitch in millimetres stays half the pixel height of the 8-point font, as before.
    Friend Function 印刷行間() As Integer
        Return New Font("MS ゴシック", 8).Height * 0.5
    End Function

End Module
