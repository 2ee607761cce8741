''' <summary>Sign-in: the login name and password of an active employee.</summary>
Public Class frmLogin

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If Trim(txtLogin.Text) = "" Or Trim(txtPassword.Text) = "" Then
                MsgBox("Please enter Login Name and Password", MsgBoxStyle.Exclamation, "ComplaintTracker")
            Else
                Dim lo_EmpID As Object = Nothing
                ' Only rows flagged active and with this exact trimmed login name come back. Each
                ' row's stored password is checked, and when several rows pass, the last one's
                ' empID is kept.
                For Each lo_Row As DataRow In clsDataStore.Access.FillStatement("SELECT empID, empPassword FROM Employee WHERE empLoginID = ? AND empIsActive = ?", _
                    Trim(txtLogin.Text), ClsValueParser.BooleanValue(True)).Rows
                    ' Concatenating with an empty string hands gf_IsPassword an empty string
                    ' instead of DBNull when the stored password is null.
                    If gf_IsPassword(Trim(txtPassword.Text), lo_Row("empPassword") & "") Then lo_EmpID = lo_Row("empID")
                Next
                If IsNothing(lo_EmpID) Then
                    MsgBox("Invalid Login Name or Password", MsgBoxStyle.Critical, "ComplaintTracker")
                    txtPassword.Focus()
                Else
                    ' Setting DialogResult closes this modal window, and modStart opens the main
                    ' window only on OK.
                    ObjectForm.gl_EmpID = CLng(lo_EmpID)
                    Me.DialogResult = DialogResult.OK
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
