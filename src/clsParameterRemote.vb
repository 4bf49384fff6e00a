''' <summary>
''' Holds a DataTable, which starts as a new empty table, along with a method string and an integer
''' id. The properties declare no type, so each is exposed as Object and converted to its field's
''' type when set.
''' </summary>
Public Class clsParameterRemote
    Private _dt As New DataTable
    Private _method As String
    Private _id As Integer

    Public Property dt
        Get
            Return _dt
        End Get
        Set(value)
            _dt = value
        End Set
    End Property

    Public Property method
        Get
            Return _method
        End Get
        Set(value)
            _method = value
        End Set
    End Property

    Public Property id
        Get
            Return _id
        End Get
        Set(value)
            _id = value
        End Set
    End Property
End Class
