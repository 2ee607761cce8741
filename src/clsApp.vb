''' <summary>Facts about the running application and the periods it reports on.</summary>
Public Class clsApp

    Public Class Application
        ''' <summary>False only in a Debug build, so that only developers see their tools.</summary>
        Public Shared ReadOnly Property IsLive As Boolean
            Get
#If DEBUG Then
                Return False
#Else
                Return True
#End If
            End Get
        End Property
    End Class

    Public Class DatePeriod
        Public Class Current
            ''' <summary>The first and the last moment of the current month.</summary>
            Public Shared Sub Month(ByRef adt_From As DateTime, ByRef adt_To As DateTime)
                adt_From = New DateTime(Today.Year, Today.Month, 1)
                adt_To = adt_From.AddMonths(1).AddSeconds(-1)
            End Sub
        End Class
    End Class

End Class
