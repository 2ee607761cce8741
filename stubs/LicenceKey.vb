' Stand-in for the licence library that frmActivateEmployee.vb imports. It stands for a licence
' server, so it refuses every key: no key, setting or date makes it accept one.
Namespace GalbetiaKey

    Public Class LicenseKey
        ''' <summary>Licensed login users; 0 unless a test sets it.</summary>
        Public Property NoOfUsers As Long

        Public Function RevokeUserActivationKey(ByVal as_Key As String) As Boolean
            Return False
        End Function
    End Class

End Namespace
