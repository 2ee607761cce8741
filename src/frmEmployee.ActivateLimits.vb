' Lists employees, builds the search-option lists, deactivates employees and checks user counts
' against license limits. The click handlers set a wait cursor and show any exception in a message
' box. The selected employee reaches wp_Deactivate through wl_EmpID. That routine counts open
' Complaint and Service assignments before it changes any rows, and it clears the selection when
' it finishes. The three license routines count users the same way. Active employees with a
' non-empty empLoginID are login users, and those with an empty one are non-login users. The
' non-login cap is twice og_License.NoOfUsers.
Option Explicit On

Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Loads every employee, active or not, into grdEmployee in name order. The joins are LEFT
    ''' JOINs, so an employee with no matching profile or designation row still appears, with those
    ''' two columns empty.
    ''' </summary>
    Private Sub wp_ShowAll()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The aliases Designation, ProfileName and the bracketed [Is Active] become the grid's
            ' column headings.
            Dim ls_SQL As String = "SELECT Employee.empID,Employee.empName,Employee.empAddress,Employee.empTelePhone, Employee.empEMail,usrChild.usrcName AS Designation,Employee.empLoginID, Profile.profName AS ProfileName, Employee.empIsActive as [Is Active] FROM (Employee LEFT JOIN Profile ON Employee.profID=Profile.profID) LEFT JOIN usrChild ON Employee.empDesignation_usrcID=usrChild.usrcID ORDER BY empName"
            grdEmployee.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Runs wp_Search. The cursor and error handling here wrap the whole search, so a failure shows
    ''' its message instead of ending the click.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' wp_ShowAll has its own wait cursor and error handling. It sets the cursor back to Arrow
    ''' before returning here, and this handler then sets Arrow again.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.wp_ShowAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Keeps a single profile-rights window as an MDI child of ow_Main. A new one is created only
    ''' while ObjectForm.ObjFrmProfileRights is Nothing; otherwise the open one is focused.
    ''' </summary>
    Private Sub btnAddProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProfile.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(ObjectForm.ObjFrmProfileRights) Then
                ObjectForm.ObjFrmProfileRights = New frmProfileRights
                ObjectForm.ObjFrmProfileRights.MdiParent = ow_Main
                ObjectForm.ObjFrmProfileRights.Show()
            Else
                ObjectForm.ObjFrmProfileRights.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Reloads cboProfile through wp_fillcboProfile, so profiles added elsewhere (for example in
    ''' the profile-rights window) can be picked without reopening this form. Focus then goes back
    ''' to the combo.
    ''' </summary>
    Private Sub btnProfileRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProfileRefresh.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.wp_fillcboProfile()
            cboProfile.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' This handler is bound to the event but its body is empty, so changing the profile selection
    ''' triggers nothing here.
    ''' </summary>
    Private Sub cboProfile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProfile.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Deactivates the employee in wl_EmpID. A value of 0 means no employee is selected: the
    ''' routine warns, flags the grid through errProvider and leaves the Try without touching the
    ''' database.
    ''' </summary>
    Private Sub wp_Deactivate()
        Me.Cursor = Cursors.WaitCursor
        Try
            If wl_EmpID = 0 Then
                MsgBox("Please Select the Employee to Deactivate", MsgBoxStyle.Exclamation, "ComplaintTracker")
                Me.errProvider.SetError(grdEmployee, "Please Select Employee to Deactivate")
                ' Exit Try jumps past the refresh at the end, so the grid and the entry fields
                ' stay as they were.
                Exit Try
            End If

            Dim ls_sql As String

            Dim ls_UpdateSQL_Complaint As String
            Dim ls_UpdateSQL_Service As String
            Dim ll_TotCount As Long
            Dim ll_MsgBox As Long

            ' Open work is identified by a closing-employee ID of 0. This query counts complaints
            ' still assigned to the employee and not yet closed.
            ls_sql = "SELECT COUNT(*)AS AssignCount FROM Complaint WHERE compAssignedTo_empId=" & wl_EmpID & " And Complaint.compCloseBy_empID = 0"
            ll_TotCount = clsDataStore.Access.GetSingleValue(ls_sql)

            ls_sql = "SELECT COUNT(*)AS AssignCount FROM Service WHERE svrAssignedTo_empID=" & wl_EmpID & " And svrClosedBy_empID = 0"
            ' Adds the employee's open service records to the same total. Example: 2 open
            ' complaints plus 1 open service gives 3, which leads to the Yes/No prompt below.
            ll_TotCount += clsDataStore.Access.GetSingleValue(ls_sql)

            If ll_TotCount > 0 Then
                ll_MsgBox = MsgBox("Complaint has been assigned to selected user" & vbCrLf & _
                                "Do you wish to deactivate the selected user?" & vbCrLf & vbCrLf & _
                             "Click Yes : To mark assigned complaint to user as un-assigned & deactivate user" & vbCrLf & _
                             "Click No : To Cancel", MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "ComplaintTracker")


                ' Only Yes changes anything on this branch. No leaves every table untouched, but
                ' the grid refresh and field clearing after the If still run.
                If ll_MsgBox = vbYes Then


                    ' The employee's flag is cleared first. The open complaints and services are
                    ' then released by two more statements, each sent on its own.
                    ls_sql = "UPDATE Employee SET  empIsActive= " & ClsValueParser.BooleanValue(False) _
                    & " WHERE empID=" & wl_EmpID

                    clsDataStore.Access.UpdateStatement(ls_sql)


                    ' Releasing a complaint sets its assignee back to 0 and clears the assigned
                    ' date. The compCloseBy_empID=0 filter leaves closed complaints attached to
                    ' the employee.
                    ls_UpdateSQL_Complaint = "UPDATE Complaint SET  compAssignedTo_empId=0,compAssignedDate=NULL  WHERE compCloseBy_empID=0 AND compAssignedTo_empId=" & CStr(wl_EmpID)
                    clsDataStore.Access.UpdateStatement(ls_UpdateSQL_Complaint)


                    ' Releases open service records in the same way. These use the columns
                    ' svrAssignDate and svrClosedBy_empID.
                    ls_UpdateSQL_Service = "UPDATE Service SET  svrAssignedTo_empID=0,svrAssignDate=NULL  WHERE svrClosedBy_empID=0 AND svrAssignedTo_empID=" & CStr(wl_EmpID)

                    clsDataStore.Access.UpdateStatement(ls_UpdateSQL_Service)

                    Me.chkIsActive.Checked = False

                    MsgBox("Selected Employee Deactivated", MsgBoxStyle.Information, "ComplaintTracker")

                End If

            Else

                ' With no open assignments, the flag is simply cleared with no prompt.
                ls_sql = "UPDATE Employee SET  empIsActive= " & ClsValueParser.BooleanValue(False) _
                & " WHERE empID=" & wl_EmpID

                clsDataStore.Access.UpdateStatement(ls_sql)

                Me.chkIsActive.Checked = False

                MsgBox("Selected Employee Deactivated", MsgBoxStyle.Information, "ComplaintTracker")

            End If

            ' Reloads the grid and clears the fields, then sets wl_EmpID to 0. Another
            ' deactivation therefore needs a fresh selection.
            Me.wp_fillgrdEmployee()
            Me.wp_Clear()
            wl_EmpID = 0


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Builds the choices for cboSearchText in an in-memory table with an ID column and a
    ''' display-text column.
    ''' </summary>
    Private Sub wp_FillSearchText()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ldt_Table As New DataTable
            Dim ldr_Row As DataRow
            With ldt_Table
                ' Columns.Add() with no type creates String columns. The IDs are therefore stored
                ' as the strings "0" to "5", and SelectedValue comes back as a string.
                .Columns.Add().ColumnName = "ID"
                .Columns.Add().ColumnName = "SearchByText"

                ldr_Row = ldt_Table.NewRow()
                ldr_Row.Item("ID") = 0
                ldr_Row.Item("SearchByText") = "(none)"
                ldt_Table.Rows.Add(ldr_Row)
                ldr_Row = Nothing

                ldr_Row = ldt_Table.NewRow()
                ldr_Row.Item("ID") = 1
                ldr_Row.Item("SearchByText") = "Address"
                ldt_Table.Rows.Add(ldr_Row)
                ldr_Row = Nothing

                ldr_Row = ldt_Table.NewRow()
                ldr_Row.Item("ID") = 2
                ldr_Row.Item("SearchByText") = "Telephone"
                ldt_Table.Rows.Add(ldr_Row)
                ldr_Row = Nothing

                ldr_Row = ldt_Table.NewRow()
                ldr_Row.Item("ID") = 3
                ldr_Row.Item("SearchByText") = "Mobile"
                ldt_Table.Rows.Add(ldr_Row)
                ldr_Row = Nothing

                ldr_Row = ldt_Table.NewRow()
                ldr_Row.Item("ID") = 4
                ldr_Row.Item("SearchByText") = "Email"
                ldt_Table.Rows.Add(ldr_Row)
                ldr_Row = Nothing

                ldr_Row = ldt_Table.NewRow()
                ldr_Row.Item("ID") = 5
                ldr_Row.Item("SearchByText") = "Login Name"
                ldt_Table.Rows.Add(ldr_Row)
                ldr_Row = Nothing

                ' Setting the view's sort and calling ToTable gives a new table whose rows are in
                ' display order. Each option keeps its fixed ID, so the list reads alphabetically
                ' while IDs still identify the options.
                ldt_Table.DefaultView.Sort = "SearchByText ASC"
                ldt_Table = ldt_Table.DefaultView.ToTable

                ' For editions 2, 3 and 8, the sorted table and the value 3 (the ID given to
                ' Mobile above) are passed to gp_RemoveRow_SearchCombo. All other editions bind
                ' the table unchanged.
                Select Case lg_Edition
                    Case 2
                        gp_RemoveRow_SearchCombo(ldt_Table, 3)
                    Case 3
                        gp_RemoveRow_SearchCombo(ldt_Table, 3)
                    Case 8
                        gp_RemoveRow_SearchCombo(ldt_Table, 3)
                End Select

                ' ValueMember and DisplayMember are set after the DataSource. Setting
                ' SelectedIndex to -1 then leaves the combo showing no choice at first.
                Me.cboSearchText.DataSource = ldt_Table
                Me.cboSearchText.ValueMember = "ID"
                Me.cboSearchText.DisplayMember = "SearchByText"
                Me.cboSearchText.SelectedIndex = -1

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Builds cboSearchCombo's options (none, Designation, Profile) in the same sorted-table way as
    ''' wp_FillSearchText.
    ''' </summary>
    Private Sub wp_FillSearchCombo()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ldt_Table As New DataTable
            Dim ldr_Row As DataRow
            With ldt_Table
                .Columns.Add().ColumnName = "ID"
                .Columns.Add().ColumnName = "SearchByCombo"

                ldr_Row = ldt_Table.NewRow()
                ldr_Row.Item("ID") = 0
                ldr_Row.Item("SearchByCombo") = "(none)"
                ldt_Table.Rows.Add(ldr_Row)
                ldr_Row = Nothing

                ldr_Row = ldt_Table.NewRow()
                ldr_Row.Item("ID") = 1
                ldr_Row.Item("SearchByCombo") = "Designation"
                ldt_Table.Rows.Add(ldr_Row)
                ldr_Row = Nothing

                ldr_Row = ldt_Table.NewRow()
                ldr_Row.Item("ID") = 2
                ldr_Row.Item("SearchByCombo") = "Profile"
                ldt_Table.Rows.Add(ldr_Row)
                ldr_Row = Nothing

                ldt_Table.DefaultView.Sort = "SearchByCombo ASC"
                ldt_Table = ldt_Table.DefaultView.ToTable

                ' Editions 2, 3, 4, 5, 6 and 8 pass the table with 1, the ID given to Designation,
                ' to gp_RemoveRow_SearchCombo. Any other edition keeps all three rows.
                Select Case lg_Edition
                    Case 2
                        gp_RemoveRow_SearchCombo(ldt_Table, 1)
                    Case 3
                        gp_RemoveRow_SearchCombo(ldt_Table, 1)
                    Case 8
                        gp_RemoveRow_SearchCombo(ldt_Table, 1)
                    Case 4
                        gp_RemoveRow_SearchCombo(ldt_Table, 1)
                    Case 5
                        gp_RemoveRow_SearchCombo(ldt_Table, 1)
                    Case 6
                        gp_RemoveRow_SearchCombo(ldt_Table, 1)
                End Select

                Me.cboSearchCombo.DataSource = ldt_Table
                Me.cboSearchCombo.ValueMember = "ID"
                Me.cboSearchCombo.DisplayMember = "SearchByCombo"
                Me.cboSearchCombo.SelectedIndex = -1

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Decides whether a new employee may be saved. The result depends on lg_Edition,
    ''' lg_LicenseType, the current user counts and whether chkLogin is ticked. If a query throws,
    ''' the message is shown and the function returns Boolean's default, False.
    ''' </summary>
    Private Function wf_CanAddEmployee() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQL As String
        Dim ll_Count As Long
        Dim ll_Active As Long
        Dim ll_InActive As Long
        Dim ll_TotUser As Long
        Try
            ' For edition 2 with license type 1, the cap is 3 employees in total. Every Employee
            ' row counts, whether active or inactive, with or without a login. With 3 rows
            ' present, a fourth is refused with no message.
            If lg_Edition = 2 And lg_LicenseType = 1 Then
                ls_SQL = "SELECT COUNT(*) FROM Employee"
                ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
                If ll_Count >= 3 Then
                    wf_CanAddEmployee = False
                    Exit Function
                End If
            End If
            ' Any other license type 1 case is accepted with no counting.
            If lg_LicenseType = 1 Then
                wf_CanAddEmployee = True
                Exit Function
            End If

            If lg_LicenseType <> 1 Then
                ' Login users are active rows with a non-empty empLoginID. Under SQL comparison
                ' rules, a NULL empLoginID matches neither this query nor the next.
                ls_SQL = "SELECT COUNT(*) FROM Employee WHERE empIsActive= " & ClsValueParser.BooleanValue(True) & " and empLoginID <> '' "
                ll_Active = clsDataStore.Access.GetSingleValue(ls_SQL)

                ls_SQL = "SELECT COUNT(*) FROM Employee WHERE empIsActive= " & ClsValueParser.BooleanValue(True) & " and empLoginID = '' "
                ll_InActive = clsDataStore.Access.GetSingleValue(ls_SQL)

                ' The non-login cap is twice the licensed login count. Example: NoOfUsers = 5
                ' allows 5 login users and 10 non-login users.
                ll_TotUser = og_License.NoOfUsers * 2

                ' The test uses >=, so reaching the cap blocks the next addition. With NoOfUsers =
                ' 5 and 5 active login users, adding a sixth login user is refused. Adding a
                ' non-login user is still checked against the other cap.
                If ll_Active >= og_License.NoOfUsers And chkLogin.Checked Then
                    MsgBox("User addition failed!" + vbCrLf + vbCrLf _
                    + "Login Users : " & ll_Active & "/" & og_License.NoOfUsers & vbCrLf _
                    + "Non login Users : " & ll_InActive & "/" & ll_TotUser & vbCrLf + vbCrLf _
                    + "Error:" + vbCrLf _
                    + "The maximum number of Login users (" & ll_Active & "/" & og_License.NoOfUsers & ") has been reached." + vbCrLf _
                    + "To add more users, please purchase additional users." + vbCrLf _
                    + "Contact your administrator or GALBETIA for further assistance.", MsgBoxStyle.Critical, "ComplaintTracker")
                    wf_CanAddEmployee = False
                    Exit Function

                ElseIf ll_InActive >= ll_TotUser And Not chkLogin.Checked Then
                    MsgBox("User addition failed!" + vbCrLf + vbCrLf _
                   + "Login Users : " & ll_Active & "/" & og_License.NoOfUsers & vbCrLf _
                   + "Non login Users : " & ll_InActive & "/" & ll_TotUser & vbCrLf + vbCrLf _
                   + "Error:" + vbCrLf _
                   + "The maximum number of Non-login users (" & ll_InActive & "/" & ll_TotUser & ") has been reached." + vbCrLf _
                   + "To add more users, please purchase additional users." + vbCrLf _
                   + "Contact your administrator or GALBETIA for further assistance.", MsgBoxStyle.Critical, "ComplaintTracker")
                    wf_CanAddEmployee = False
                    Exit Function
                Else
                    wf_CanAddEmployee = True
                    Exit Function
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Function

    ''' <summary>
    ''' Checks an edit against the limits by comparing wb_RequiresLogin_DB with chkLogin. Only a
    ''' change of login status is tested against a cap. If a query throws, the function returns
    ''' False.
    ''' </summary>
    Private Function wf_CanEditEmployee() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQL As String
        Dim ll_Active As Long
        Dim ll_InActive As Long
        Dim ll_TotUser As Long

        Try
            ls_SQL = "SELECT COUNT(*) FROM Employee WHERE empIsActive= " & ClsValueParser.BooleanValue(True) & " and empLoginID <> '' "
            ll_Active = clsDataStore.Access.GetSingleValue(ls_SQL)

            ls_SQL = "SELECT COUNT(*) FROM Employee WHERE empIsActive= " & ClsValueParser.BooleanValue(True) & " and empLoginID = '' "
            ll_InActive = clsDataStore.Access.GetSingleValue(ls_SQL)

            ll_TotUser = og_License.NoOfUsers * 2

            ' When the login status is unchanged, the counts already include this employee, so the
            ' edit is accepted without checking either cap.
            If wb_RequiresLogin_DB And chkLogin.Checked Then
                wf_CanEditEmployee = True
                Exit Function
            ElseIf Not wb_RequiresLogin_DB And Not chkLogin.Checked Then
                wf_CanEditEmployee = True
                Exit Function
            ElseIf Not wb_RequiresLogin_DB And chkLogin.Checked Then
                If ll_Active >= og_License.NoOfUsers Then
                    MsgBox("User modification failed!" + vbCrLf + vbCrLf _
                    + "Login Users : " & ll_Active & "/" & og_License.NoOfUsers & vbCrLf _
                    + "Non login Users : " & ll_InActive & "/" & ll_TotUser & vbCrLf + vbCrLf _
                    + "Error:" + vbCrLf _
                    + "User status cannot be changed from Non-login to Login." + vbCrLf _
                    + "Maximum Login user limit exceeded (" & ll_Active & "/" & og_License.NoOfUsers & ")." + vbCrLf _
                    + "Available Login users is 0." + vbCrLf _
                    + "To add more Login users, please purchase additional users." + vbCrLf _
                    + "Contact your administrator or GALBETIA for further assistance.", MsgBoxStyle.Critical, "ComplaintTracker")
                    wf_CanEditEmployee = False
                    Exit Function
                Else
                    wf_CanEditEmployee = True
                    Exit Function

                End If


            ElseIf wb_RequiresLogin_DB And Not chkLogin.Checked Then

                If ll_InActive >= ll_TotUser Then
                    MsgBox("User modification failed!" + vbCrLf + vbCrLf _
                   + "Login Users : " & ll_Active & "/" & og_License.NoOfUsers & vbCrLf _
                   + "Non login Users : " & ll_InActive & "/" & ll_TotUser & vbCrLf + vbCrLf _
                   + "Error:" + vbCrLf _
                   + "User status cannot be changed from Login to Non-login." + vbCrLf _
                   + "Maximum Non-login user limit exceeded (" & ll_InActive & "/" & ll_TotUser & ")." + vbCrLf _
                   + "Available Non-login users is 0." + vbCrLf _
                   + "To add more Non-login users, please purchase additional users." + vbCrLf _
                   + "Contact your administrator or GALBETIA for further assistance.", MsgBoxStyle.Critical, "ComplaintTracker")
                    wf_CanEditEmployee = False
                    Exit Function
                Else
                    wf_CanEditEmployee = True
                    Exit Function
                End If


            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Function


    ''' <summary>
    ''' Shows current login and non-login usage against the license. Unlike the add and edit checks,
    ''' it uses strict greater-than, so sitting exactly at a limit is reported as normal. The
    ''' function assigns no return value, so it always yields False.
    ''' </summary>
    Private Function wf_ShowUsers() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQL As String
        Dim ll_Active As Long
        Dim ll_InActive As Long
        Dim ll_TotUser As Long
        Dim ll_userLimitDiff As Long
        Dim ll_nonLoginLimitDiff As Long
        Try
            ls_SQL = "SELECT COUNT(*) FROM Employee WHERE empIsActive= " & ClsValueParser.BooleanValue(True) & " and empLoginID <> '' "
            ll_Active = clsDataStore.Access.GetSingleValue(ls_SQL)

            ls_SQL = "SELECT COUNT(*) FROM Employee WHERE empIsActive= " & ClsValueParser.BooleanValue(True) & " and empLoginID = '' "
            ll_InActive = clsDataStore.Access.GetSingleValue(ls_SQL)

            ll_TotUser = og_License.NoOfUsers * 2


            ' The login excess is checked first. If both limits are exceeded, only the login
            ' overage is reported. Example: NoOfUsers = 3 with 5 login users reports an excess of
            ' 2.
            If ll_Active > og_License.NoOfUsers Then
                ll_userLimitDiff = ll_Active - og_License.NoOfUsers
                MsgBox("Login Users : " & ll_Active & "/" & og_License.NoOfUsers & vbCrLf _
                + "Non login Users : " & ll_InActive & "/" & ll_TotUser & vbCrLf + vbCrLf _
                + "Error:" + vbCrLf _
                + "Maximum Login user limit exceeded by " & ll_userLimitDiff & vbCrLf _
                + "To prevent your license from being blocked, please purchase additional users." + vbCrLf _
                + "Contact your administrator or GALBETIA for further assistance.", MsgBoxStyle.Critical, "ComplaintTracker")

            ElseIf ll_InActive > ll_TotUser Then
                ll_nonLoginLimitDiff = ll_InActive - ll_TotUser
                MsgBox("Login Users : " & ll_Active & "/" & og_License.NoOfUsers & vbCrLf _
                + "Non login Users : " & ll_InActive & "/" & ll_TotUser & vbCrLf + vbCrLf _
                + "Error:" + vbCrLf _
                + "Maximum Non-login user limit exceeded by " & ll_nonLoginLimitDiff & vbCrLf _
                + "To prevent your license from being blocked, please purchase additional users." + vbCrLf _
                + "Contact your administrator or GALBETIA for further assistance.", MsgBoxStyle.Critical, "ComplaintTracker")

            Else
                MsgBox("Login Users : " & ll_Active & "/" & og_License.NoOfUsers & vbCrLf _
                + "Non login Users : " & ll_InActive & "/" & ll_TotUser, MsgBoxStyle.Information, "ComplaintTracker")
            End If



        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Function

    ''' <summary>
    ''' Opens a new activation dialog on each call and keeps it in
    ''' ObjectForm.objfrmActivateEmployee. ShowDialog blocks until the dialog closes, so wp_fill
    ''' runs afterward and picks up any activations made in it.
    ''' </summary>
    Private Sub wp_Active()
        Me.Cursor = Cursors.WaitCursor
        Try
            ObjectForm.objfrmActivateEmployee = New frmActivateEmployee
            ObjectForm.objfrmActivateEmployee.ShowDialog()
            Me.wp_fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' This handler and the ones that follow are bound through Handles but have empty bodies, so
    ''' their events cause no action in this form.
    ''' </summary>
    Private Sub txtEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.TextChanged

    End Sub

    Private Sub txtTelNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTelNo.TextChanged

    End Sub

    Private Sub txtAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAddress.TextChanged

    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged

    End Sub

    Private Sub UltraTabPageControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles UltraTabPageControl1.Paint

    End Sub

    Private Sub TlStrip_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TlStrip.ItemClicked

    End Sub
End Class
