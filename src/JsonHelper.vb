Imports System.Web.Script.Serialization

''' <summary>
''' JSON to and from objects, on the framework's own serializer.
''' </summary>
Public Class JsonHelper
    Public Shared Function JsonSerializer(Of T)(ByVal obj As T) As String
        Return New JavaScriptSerializer().Serialize(obj)
    End Function

    Public Shared Function JsonDeserialize(Of T)(ByVal jsonString As String) As T
        Return New JavaScriptSerializer().Deserialize(Of T)(jsonString)
    End Function
End Class
