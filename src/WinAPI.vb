'Posición del cursor de pantalla. Se apoya en Cursor.Position en lugar de user32, que no existe fuera de Windows.
Public Class WinAPI

    Public Structure POINT_API
        Public X As Integer
        Public Y As Integer
    End Structure

    Public Shared Function GetCursorPos(ByRef lpPoint As POINT_API) As Integer
        lpPoint.X = Cursor.Position.X
        lpPoint.Y = Cursor.Position.Y
        Return 1
    End Function

    Public Shared Function SetCursorPos(ByVal Punto As POINT_API) As Integer
        Cursor.Position = New Point(Punto.X, Punto.Y)
        Return 1
    End Function

End Class
