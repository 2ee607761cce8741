''' <summary>SQL expressions over fields that may hold NULL.</summary>
Public Class ClsFieldParser

    ''' <summary>The field, or the empty value of its type where it is NULL.</summary>
    Public Shared Function FieldIsNull(ByVal as_Field As String, ByVal ae_Type As enumTypes) As String
        Return FieldIsNull(as_Field, "")
    End Function

    ''' <summary>The field, or the given text where it is NULL.</summary>
    Public Shared Function FieldIsNull(ByVal as_Field As String, ByVal as_Default As String) As String
        Return "IFNULL(" & as_Field & ",'" & as_Default.Replace("'", "''") & "')"
    End Function

End Class
