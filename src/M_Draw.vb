' PLACEHOLDER
Module M_Draw
    Public Sub AddTextBOX(ByVal sheet As Object, ByVal left As Double, ByVal top As Double, ByVal width As Double, ByVal height As Double, ByVal text As String, ByVal dir As String)
    End Sub
    Public Sub AddRect(ByVal sheet As Object, ByVal left As Double, ByVal top As Double, ByVal width As Double, ByVal height As Double, ByVal filled As Boolean)
    End Sub
    Public Sub AddLINES(ByVal sheet As Object, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal weight As Integer, ByVal dir As String)
    End Sub
    Public Sub AddLINES_WALL(ByVal sheet As Object, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal color As Integer, ByVal solid As Boolean)
    End Sub
End Module
