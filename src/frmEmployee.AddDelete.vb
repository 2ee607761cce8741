Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "WindowsProcedures"

    ''' <summary>
    ''' A name, email, SMS or mail problem stops at the first failure and returns False at once. The
    ''' login checks only set blnValid to False, so every login field error is marked together and
    ''' focus ends on the last failing one. On an exception the message is shown and the function
    ''' falls through to its default of False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

        Dim blnValid As Object = True
        Me.Cursor = Cursors.WaitCursor

        Try
            ' The General tab is selected so that the marked field is visible when focus moves to
            ' it.
            If Trim(txtName.Text) = "" Then
                errProvider.SetError(txtName, "Please enter Employee Name")
                utcEmployee.Tabs("General").Selected = True
                txtName.Focus()
                Return False
            Else
                errProvider.SetError(txtName, "")
            End If

            If Trim(txtEmail.Text) <> "" Then
                If ClsValidation.IsVaildEmailSeperator(txtEmail.Text) = True Then
                    If Not ClsValidation.IsValidEmail(txtEmail.Text) Then
                        errProvider.SetError(txtEmail, "Please enter valid Email address")
                        txtEmail.Focus()
                        utcEmployee.Tabs("General").Selected = True
                        Return False
                    Else
                        errProvider.SetError(txtEmail, "")
                    End If
                End If
            End If

            ' Login details are checked only when the login box is ticked; wp_Add blanks them
            ' otherwise.
            If chkLogin.Checked Then
                If Trim(txtLogin.Text) = "" Then
                    blnValid = False
                    errProvider.SetError(txtLogin, "Please enter Employee login")
                    txtLogin.Focus()
                    utcEmployee.Tabs("Login").Selected = True
                Else
                    errProvider.SetError(txtLogin, "")
                End If

                If txtLogin.Text <> "" Then
                    If wf_IsDuplicateLogin() <> 0 Then
                        blnValid = False
                        utcEmployee.Tabs("Login").Selected = True
                        errProvider.SetError(txtLogin, "Duplicate Login Name")
                        txtLogin.Focus()
                    Else
                        errProvider.SetError(txtLogin, "")
                    End If
                End If

                If (Trim(txtPassword.Text) = "") Then
                    blnValid = False
                    errProvider.SetError(txtPassword, "Please enter Employee Password")
                    txtPassword.Focus()
                    utcEmployee.Tabs("Login").Selected = True
                Else
                    errProvider.SetError(txtPassword, "")
                End If

                If cboProfile.SelectedIndex = -1 Then
                    blnValid = False
                    errProvider.SetError(cboProfile, "Please select profile from the list")
                    cboProfile.Focus()
                    utcEmployee.Tabs("Login").Selected = True
                Else
                    errProvider.SetError(cboProfile, "")
                End If

            End If

            ' SMS needs a mobile number and mail needs an address. These checks still run when a
            ' login check has already failed.
            If chkEmpSMS.Checked = True And txtMobileNo.Text = "" Then
                errProvider.SetError(txtMobileNo, "Please enter Mobile Number")
                utcEmployee.Tabs("General").Selected = True
                txtMobileNo.Focus()
                Return False
            Else
                errProvider.SetError(txtMobileNo, "")
            End If

            If chkEmpMail.Checked = True And txtEmail.Text = "" Then
                errProvider.SetError(txtEmail, "Please enter EmailID")
                utcEmployee.Tabs("General").Selected = True
                txtEmail.Focus()
                Return False
            Else
                errProvider.SetError(txtEmail, "")
            End If
            Return blnValid

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ComplaintTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Function

    ''' <summary>
    ''' Returns -1 when another employee already uses the login, or when the lookup fails; otherwise
    ''' it returns the Long default of 0. The employee with ID wl_EmpID is excluded, so a record is
    ''' not flagged for its own login.
    ''' </summary>
    Private Function wf_IsDuplicateLogin() As Long
        Dim sqlStr As String
        Dim lngCount As Long
        Try

            ' Quotes in the login are doubled because the value is built into the SQL text.
            sqlStr = "SELECT COUNT(1) FROM Employee WHERE empLoginID  ='" & txtLogin.Text.Replace("'", "''") & "'And empID <> " & wl_EmpID

            lngCount = clsDataStore.Access.GetSingleValue(sqlStr)

            If lngCount > 0 Then
                Return -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "wf_DuplicateNumber()")
            Return -1
        Finally
            sqlStr = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Each text is trimmed and its quotes doubled before it goes into the INSERT text. The
    ''' password alone is stored as the salt$hash from gf_HashPassword with a fresh salt, and a
    ''' blank password stays blank.
    ''' </summary>
    Public Sub wp_Add() Implements IMaster.wp_Add
        Dim sFullName As String
        Dim sAddress As String
        Dim sEmail As String
        Dim sTeleNo As String
        Dim sLoginID As String
        Dim sPassword As String
        Dim iHideAssign As Long
        Dim sProfID As String
        Dim sMobileNo As String
        Dim blnEmpSMS As Boolean
        Dim blnEmpMAIL As Boolean
        Dim lngCustomerID As Long
        Dim lngContractID As Long


        Me.Cursor = Cursors.WaitCursor

        Try

            If Trim(txtName.Text) = "" Then
                sFullName = ""
            Else
                sFullName = Trim(txtName.Text.Replace("'", "''"))
            End If

            If Trim(txtAddress.Text) = "" Then
                sAddress = ""
            Else
                sAddress = Trim(txtAddress.Text.Replace("'", "''"))
            End If

            If Trim(txtTelNo.Text) = "" Then
                sTeleNo = ""
            Else
                sTeleNo = Trim(txtTelNo.Text.Replace("'", "''"))
            End If

            If txtMobileNo.Text = "" Then
                sMobileNo = ""
            Else
                sMobileNo = Trim(txtMobileNo.Text.Replace("'", "''"))
            End If

            If Trim(txtEmail.Text) = "" Then
                sEmail = ""
            Else
                sEmail = Trim(txtEmail.Text.Replace("'", "''"))
            End If

            If Trim(txtLogin.Text) = "" Then
                sLoginID = ""
            Else
                sLoginID = Trim(txtLogin.Text.Replace("'", "''"))
            End If

            If Trim(txtPassword.Text) = "" Then
                sPassword = ""
            Else
                sPassword = gf_HashPassword(Trim(txtPassword.Text))
            End If


            If chkHideAssign.Checked Then
                iHideAssign = 1
            Else
                iHideAssign = 0
            End If

            ' An unselected profile counts as 0, as do the customer and contract lists below.
            If IsNothing(cboProfile.SelectedValue) Then
                sProfID = 0
            Else
                sProfID = cboProfile.SelectedValue
            End If

            ' CheckState converts to Boolean, so Checked and Indeterminate both become True.
            blnEmpSMS = chkEmpSMS.CheckState
            blnEmpMAIL = chkEmpMail.CheckState

            If IsNothing(cboShowCustomer.SelectedValue) Then
                lngCustomerID = 0
            Else
                lngCustomerID = cboShowCustomer.SelectedValue
            End If


            If IsNothing(cboShowContract.SelectedValue) Then
                lngContractID = 0
            Else
                lngContractID = cboShowContract.SelectedValue
            End If

            ' Without a login, the login name, password and profile are dropped even if they were
            ' typed, so such an employee has no sign-in details stored.
            If chkLogin.Checked = False Then
                sLoginID = ""
                sPassword = ""
                sProfID = 0
            End If

            ' Values follow the listed column order. The profile, flags and list IDs are written
            ' as numbers and the other texts in quotes, and BooleanValue writes the notification
            ' choices as 1 or 0.
            Dim strInsert As String = "INSERT INTO Employee(empName,empAddress,empEMail,empTelePhone,empDesignation_usrcID,empIsActive,empLoginID,empPassword,profID,empNotifySMS,empNotifyEmail,empMobileNo,empShowCustomer_syscID, empShowContract_syscID) VALUES('" & sFullName & "','" & sAddress & "','" & sEmail & "','" & sTeleNo & "'," & iHideAssign & ",'" & chkIsActive.CheckState & "','" & sLoginID & "', '" & sPassword & "'," & "" & sProfID & "," & ClsValueParser.BooleanValue(blnEmpSMS) & "," & ClsValueParser.BooleanValue(blnEmpMAIL) & ",'" & sMobileNo & "'," & lngCustomerID & "," & lngContractID & ")"
            ' Only the list is refilled afterwards; the entry fields keep their values because
            ' wp_Clear is not called here.
            clsDataStore.Access.InsertStatement(strInsert)
            MsgBox("Employee Saved", MsgBoxStyle.Information, "ComplaintTracker")
            wp_fill()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub wp_Clear() Implements IMaster.wp_Clear
        Me.Cursor = Cursors.WaitCursor

        Try
            txtName.Clear()
            txtAddress.Clear()
            txtEmail.Clear()
            txtTelNo.Clear()
            txtLogin.Clear()
            txtPassword.Clear()
            txtMobileNo.Text = ""
            ' Delete is enabled here only for edition 2 when employee 1 is signed in; otherwise it
            ' keeps its earlier state.
            If lg_Edition = 2 And ObjectForm.gl_EmpID = 1 Then
                btnDelete.Enabled = True
            End If
            txtName.Enabled = True
            lblDisplay.Text = ""
            chkEmpMail.CheckState = CheckState.Unchecked
            chkEmpSMS.CheckState = CheckState.Unchecked
            chkHideAssign.CheckState = CheckState.Checked

            ' Both text and index are reset so that no earlier choice or typed text remains in the
            ' lists.
            cboProfile.Text = ""
            cboProfile.SelectedIndex = -1

            cboShowCustomer.Text = ""
            cboShowCustomer.SelectedIndex = -1

            cboShowContract.Text = ""
            cboShowContract.SelectedIndex = -1

            chkIsActive.CheckState = CheckState.Checked

            errProvider.SetError(txtName, "")
            errProvider.SetError(txtEmail, "")
            errProvider.SetError(txtLogin, "")
            errProvider.SetError(txtPassword, "")
            errProvider.SetError(cboProfile, "")
            errProvider.SetError(grdEmployee, "")
            errProvider.SetError(txtMobileNo, "")
            txtName.Focus()
            txtName.Focus()

            ' An employee ID of -1 enables every button; any other signed-in employee may save
            ' only with the module's add right.
            If ObjectForm.gl_EmpID = -1 Then
                btnNew.Enabled = True
                btnSave.Enabled = True
                btnDelete.Enabled = True
            Else
                btnSave.Enabled = wo_ModuleRights.CanAdd
            End If

            'Uncheck the login details check box so that complete login detail gets disappeared.
            chkLogin.CheckState = CheckState.Unchecked

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A wl_EmpID of 0 means no employee is chosen. After confirmation, five COUNT queries check
    ''' complaints, service calls, quotations, parts consumed and work done. CanDeleteStatements
    ''' refuses when any of them counts above 0, so only an employee with none of these records is
    ''' deleted.
    ''' </summary>
    Public Sub wp_Delete() Implements IMaster.wp_Delete
        Dim strSQLArray As New Collection
        Dim strSQL As String
        Dim objDelete As New clsDataStore.Access.Transaction
        Me.Cursor = Cursors.WaitCursor
        Try

            If wl_EmpID = 0 Then
                MsgBox("Please Select Employee to Delete", MsgBoxStyle.Exclamation, "ComplaintTracker")
                errProvider.SetError(grdEmployee, "Please Select Employee to Delete")
            Else
                Dim lngUserResponse As Long = MsgBox("Do you wish to Delete the selected Employee?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ComplaintTracker")
                If lngUserResponse = vbYes Then
                    ' A complaint or service call counts whether the employee was its assignee or
                    ' the one who closed it.
                    strSQLArray.Add("SELECT COUNT(1) FROM Complaint  WHERE compAssignedTo_empId=" & wl_EmpID & " Or compCloseBy_empID=" & wl_EmpID)
                    strSQLArray.Add("SELECT COUNT(1) FROM Service  WHERE svrAssignedTo_empID=" & wl_EmpID & " Or svrClosedBy_empID=" & wl_EmpID)
                    strSQLArray.Add("SELECT COUNT(1) FROM Quotation  WHERE empID=" & wl_EmpID)
                    strSQLArray.Add("SELECT COUNT(1) FROM PartsConsumed  WHERE empID=" & wl_EmpID)
                    strSQLArray.Add("SELECT COUNT(1) FROM WorkDone  WHERE empID=" & wl_EmpID)

                    If clsDataStore.Access.CanDeleteStatements(strSQLArray) Then
                        ' The single DELETE runs in a transaction so that the Catch can roll back
                        ' an error. RollbackTransaction does nothing when the failure comes before
                        ' BeginTransaction.
                        objDelete.BeginTransaction()

                        strSQL = "DELETE FROM Employee WHERE empID=" & wl_EmpID

                        objDelete.DeleteStatement(strSQL)

                        objDelete.CommitTransaction()
                        MsgBox("Employee Deleted", MsgBoxStyle.Information, "ComplaintTracker")
                        wp_fill()
                        wp_Clear()
                        ' wl_EmpID is reset after the refresh and clear, so the next Delete asks
                        ' for a selection again.
                        wl_EmpID = 0
                    Else
                        ' The message adds the module list for the running edition from
                        ' wf_UsedInModules.
                        MsgBox("Could not delete Employee" + vbCrLf + _
                        "The selected employee is being used in one or more of the following modules:" + vbCrLf + _
                        wf_UsedInModules(), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ComplaintTracker")

                    End If
                End If

            End If

        Catch ex As Exception
            objDelete.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "ComplaintTracker")
        Finally
            strSQL = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Lists the modules that can hold the employee in the running edition. Editions 2, 3, 4, 5 and
    ''' 8 list complaints assigned and closed, and edition 6 adds parts consumed, work done and
    ''' quotations. Any other edition gives an empty list.
    ''' </summary>
    Private Function wf_UsedInModules() As String
        Dim ModuleUsing As String
        ModuleUsing = ""
        Try

            Select Case lg_Edition

                Case 2, 3
                    ModuleUsing = " - Complaint Assigned " + vbCrLf + _
                    " - Complaint Closed "
                Case 8
                    ModuleUsing = " - Complaint Assigned " + vbCrLf + _
                     " - Complaint Closed "
                Case 4
                    ModuleUsing = " - Complaint Assigned " + vbCrLf + _
                     " - Complaint Closed "
                Case 5
                    ModuleUsing = " - Complaint Assigned " + vbCrLf + _
                     " - Complaint Closed "
                Case 6
                    ModuleUsing = " - Complaint Assigned " + vbCrLf + _
                     " - Complaint Closed " + vbCrLf + _
                     " - Parts Consumed " + vbCrLf + _
                     " - Work Done " + vbCrLf + _
                     " - Quotation "
            End Select

            Return ModuleUsing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ComplaintTracker")
        End Try
    End Function
#End Region

End Class
