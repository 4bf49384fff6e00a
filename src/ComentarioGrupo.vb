''' <summary>
''' Holds a group number paired with a comment text; the untyped properties convert whatever is
''' assigned to Integer or String, and the two-argument constructor sets both fields at once.
''' </summary>
Public Class ComentarioGrupo
    Private _grupo As Integer, _comentario As String
    Public Property grupo()
        Get
            Return _grupo
        End Get
        Set(ByVal Value)
            _grupo = Value
        End Set
    End Property
    Public Property comentario()
        Get
            Return _comentario
        End Get
        Set(ByVal Value)
            _comentario = Value
        End Set
    End Property

    Public Sub New()

    End Sub
    Public Sub New(ByVal grupo As Integer, ByVal comentario As String)
        Me._comentario = comentario
        Me._grupo = grupo
    End Sub

End Class
