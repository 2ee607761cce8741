Imports System.Text.RegularExpressions

''' <summary>Checks of what the user typed. Several email addresses are separated by ";".</summary>
Public Class ClsValidation

    ''' <summary>True when the text holds at least one address between its ";" separators.</summary>
    Public Shared Function IsVaildEmailSeperator(ByVal as_Text As String) As Boolean
        For Each ls_Address As String In as_Text.Split(";"c)
            If Trim(ls_Address) <> "" Then Return True
        Next
        Return False
    End Function

    ''' <summary>True when every address between the ";" separators is well formed.</summary>
    Public Shared Function IsValidEmail(ByVal as_Text As String) As Boolean
        For Each ls_Address As String In as_Text.Split(";"c)
            If Trim(ls_Address) <> "" AndAlso Not Regex.IsMatch(Trim(ls_Address), "^[^@\s;,]+@[^@\s;,]+\.[^@\s;,.]+$") Then Return False
        Next
        Return True
    End Function

End Class
