''' <summary>Values written the way the database stores them.</summary>
Public Class ClsValueParser

    ''' <summary>The stored value of a Yes/No field: 1 for True, 0 for False.</summary>
    Public Shared Function BooleanValue(ByVal ab_Value As Boolean) As Integer
        Return If(ab_Value, 1, 0)
    End Function

End Class
