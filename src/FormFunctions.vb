Public Module FormFunctions
    ''' <summary>
    ''' The open form with that Name, or Nothing.
    ''' </summary>
    Public Function GetFormByName(ByVal name As String) As Form
        For Each f As Form In Application.OpenForms
            If f.Name = name Then Return f
        Next
        Return Nothing
    End Function
End Module
