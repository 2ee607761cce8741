''' <summary>
''' Adds conditions to a base query. Values come already escaped: the callers double their quotes.
''' </summary>
Public Class ClsConditionBuilder

    Public Enum ComparisionOperator
        Equals
        Contains
        Between
    End Enum

    Public Enum DataType
        StringType
        NumericType
        DateType
    End Enum

    Public Property BaseQuery As String
    Private wo_Conditions As New List(Of String)

    ''' <summary>Adds field op value; ab_And joins it to the ones before with AND, else with OR.</summary>
    Public Sub Add(ByVal as_Field As String, ByVal ae_Operator As ComparisionOperator, ByVal ae_Type As DataType, ByVal ao_Value1 As Object, ByVal ao_Value2 As Object, ByVal ab_And As Boolean)
        Dim ls_Condition As String
        Select Case ae_Operator
            Case ComparisionOperator.Contains
                ls_Condition = as_Field & " LIKE '%" & ao_Value1 & "%'"
            Case ComparisionOperator.Between
                ls_Condition = as_Field & " BETWEEN " & wf_Value(ae_Type, ao_Value1) & " AND " & wf_Value(ae_Type, ao_Value2)
            Case Else
                ls_Condition = as_Field & " = " & wf_Value(ae_Type, ao_Value1)
        End Select
        If wo_Conditions.Count > 0 Then ls_Condition = If(ab_And, " AND ", " OR ") & ls_Condition
        wo_Conditions.Add(ls_Condition)
    End Sub

    ''' <summary>A value written as the database stores its type: dates as yyyy-MM-dd HH:mm:ss.</summary>
    Private Function wf_Value(ByVal ae_Type As DataType, ByVal ao_Value As Object) As String
        Select Case ae_Type
            Case DataType.NumericType
                Return CStr(ao_Value)
            Case DataType.DateType
                Return "'" & Format(CDate(ao_Value), "yyyy-MM-dd HH:mm:ss") & "'"
            Case Else
                Return "'" & ao_Value & "'"
        End Select
    End Function

    ''' <summary>
    ''' The base query with the conditions after " WHERE ", or after " AND " when it holds a WHERE
    ''' already; unchanged when there are none.
    ''' </summary>
    Public Function GetQuery() As String
        If wo_Conditions.Count = 0 Then Return BaseQuery
        Dim ls_Join As String = If(BaseQuery.IndexOf(" WHERE ", StringComparison.OrdinalIgnoreCase) >= 0, " AND ", " WHERE ")
        Return BaseQuery & ls_Join & "(" & String.Concat(wo_Conditions) & ")"
    End Function

End Class
