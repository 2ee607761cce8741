Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Declarations "

#End Region

#Region " wp_Edit "

    ''' <summary>
    ''' Writes the form's current values over the Employee row whose empID is wl_EmpID, then shows a
    ''' confirmation, reloads the lists and clears the form. wp_Save calls it when wl_EmpID is
    ''' non-zero, and after it returns wp_Save runs wp_fill and wp_Clear a second time.
    ''' </summary>
    Public Sub wp_Edit() Implements IMaster.wp_Edit
        Me.Cursor = Cursors.WaitCursor
        Dim ls_sql As String
        Dim ls_Name As String
        Dim ls_Address As String
        Dim ls_Email As String
        Dim ls_Phone As String
        Try
            ' When the shared validation object reports errors, Exit Try skips the update with no
            ' message. Finally still runs and the cursor is restored.
            If gt_ControlValidation.ct_ErrorCount > 0 Then
                Exit Try
            End If

            ' Each text field is trimmed and its single quotes are doubled so it can sit inside a
            ' quoted SQL literal, for example O'Neil becomes O''Neil. Blank or whitespace-only
            ' input becomes an empty string.
            If Trim(txtName.Text) = "" Then
                ls_Name = ""
            Else
                ls_Name = Trim(txtName.Text.Replace("'", "''"))
            End If

            If Trim(txtAddress.Text) = "" Then
                ls_Address = ""
            Else
                ls_Address = Trim(txtAddress.Text.Replace("'", "''"))
            End If

            If Trim(txtTelNo.Text) = "" Then
                ls_Phone = ""
            Else
                ls_Phone = Trim(txtTelNo.Text.Replace("'", "''"))
            End If

            Dim ls_MobileNo As String
            ' This test uses the untrimmed text, but whitespace-only input still ends up as ""
            ' because the Else branch trims it.
            If txtMobileNo.Text = "" Then
                ls_MobileNo = ""
            Else
                ls_MobileNo = Trim(txtMobileNo.Text.Replace("'", "''"))
            End If

            If Trim(txtEmail.Text) = "" Then
                ls_Email = ""
            Else
                ls_Email = Trim(txtEmail.Text.Replace("'", "''"))
            End If

            Dim ls_Login As String
            If Trim(txtLogin.Text) = "" Then
                ls_Login = ""
            Else
                ls_Login = Trim(txtLogin.Text.Replace("'", "''"))
            End If

            Dim ls_Password As String
            ' The password takes one of three paths. A blank box stores an empty string. Text
            ' equal to the stored value is written back unchanged. Any other text is treated as a
            ' newly typed password and hashed.
            If Trim(txtPassword.Text) = "" Then
                ls_Password = ""
            ElseIf txtPassword.Text = CStr(clsDataStore.Access.GetSingleValue("SELECT empPassword FROM Employee WHERE empID = ?", Me.wl_EmpID)) Then
                ' The password that wp_Retrieve showed is kept as it is stored.
                ls_Password = Trim(txtPassword.Text.Replace("'", "''"))
            Else
                ' The comparison above uses the untrimmed box text. If the stored value has a
                ' space typed before or after it, the texts no longer match and the trimmed text
                ' is hashed here.
                ls_Password = gf_HashPassword(Trim(txtPassword.Text))
            End If

            ' The hide-assign flag is written as 1 or 0 into empDesignation_usrcID. wp_Retrieve
            ' treats any non-zero value there as checked.
            Dim ll_HideAssign As Long
            If chkHideAssign.Checked = True Then
                ll_HideAssign = 1
            Else
                ll_HideAssign = 0
            End If

            Dim ls_Profile As String
            ' When no profile is selected, the string "0" is used. It goes into the statement
            ' unquoted, giving profID=0.
            If IsNothing(cboProfile.SelectedValue) = True Then
                ls_Profile = CStr(0)
            Else
                ls_Profile = CStr(cboProfile.SelectedValue)
            End If

            ' The CheckState converts to Boolean: Unchecked (0) gives False, and Checked or
            ' Indeterminate gives True. ClsValueParser.BooleanValue then turns it into the SQL
            ' literal.
            Dim lb_NotifySMS As Boolean = chkEmpSMS.CheckState

            Dim lb_NotifyEmail As Boolean = chkEmpMail.CheckState

            Dim ll_ShowCustomer As Long
            ' When nothing is selected the value is 0, the same value the " - NONE - " row carries
            ' in these combos.
            If IsNothing(cboShowCustomer.SelectedValue) = True Then
                ll_ShowCustomer = 0
            Else
                ll_ShowCustomer = CLng(cboShowCustomer.SelectedValue)
            End If

            Dim ll_ShowContract As Long
            If IsNothing(cboShowContract.SelectedValue) = True Then
                ll_ShowContract = 0
            Else
                ll_ShowContract = CLng(cboShowContract.SelectedValue)
            End If

            ' With the login box unchecked, the login, password and profile are blanked whatever
            ' was typed. When the record is loaded again, wp_Retrieve sees an empty login and
            ' password and leaves the login box unchecked.
            If chkLogin.Checked = False Then
                ls_Login = ""
                ls_Password = ""
                ls_Profile = CStr(0)
            End If

            ' Text values and empIsActive are quoted, and the IDs and flags are not. empIsActive
            ' is the integer value of the checkbox state, so a checked box writes '1'.
            ls_sql = "UPDATE Employee SET empName='" & ls_Name & "'," &
                    "empAddress= '" & ls_Address & "'," &
                    "empEMail='" & ls_Email & "'," &
                    "empTelePhone='" & ls_Phone & "'," &
                    "empDesignation_usrcID=" & ll_HideAssign & "," &
                    "empIsActive='" & CInt(chkIsActive.CheckState) & "'," &
                    "empLoginID='" & ls_Login & "'," &
                    "empPassword='" & ls_Password & "'," &
                    " profID=" & ls_Profile & "," &
                    " empNotifySMS = " & ClsValueParser.BooleanValue(lb_NotifySMS) & "," &
                    " empNotifyEmail = " & ClsValueParser.BooleanValue(lb_NotifyEmail) & "," &
                    " empMobileNo= '" & ls_MobileNo & "'," &
                    " empShowCustomer_syscID= " & ll_ShowCustomer & ", " &
                    " empShowContract_syscID= " & ll_ShowContract & " " &
                    " WHERE empID=" & Me.wl_EmpID

            ' The statement is sent only after every value has been built. An exception from any
            ' conversion above skips the update completely.
            Call clsDataStore.Access.UpdateStatement(ls_sql)
            MsgBox("Employee Saved", MsgBoxStyle.Information, "ComplaintTracker")
            Me.wp_fill()
            Call wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        Finally
            ls_sql = Nothing
            ls_Name = Nothing
            ls_Address = Nothing
            ls_Email = Nothing
            ls_Phone = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " wp_Retrieve "

    ''' <summary>
    ''' Loads the Employee row for wl_EmpID into the controls and sets which buttons and menu items
    ''' are enabled from rights, active state and edition. grdEmployee_CellClick calls wp_Clear just
    ''' before this.
    ''' </summary>
    Public Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dt As DataTable
            ' A gl_EmpID of -1 enables New, Save and Delete outright. Otherwise Save follows
            ' CanEdit and Delete follows canDelete from wo_ModuleRights, which wp_CheckViewRights
            ' fills at load. btnNew is left as it was in that case.
            If gl_EmpID = -1 Then
                Me.btnNew.Enabled = True
                Me.btnSave.Enabled = True
                Me.btnDelete.Enabled = True
            Else
                Me.btnSave.Enabled = wo_ModuleRights.CanEdit
                Me.btnDelete.Enabled = wo_ModuleRights.canDelete
            End If

            Dim ls_Sql As String
            ls_Sql = "SELECT * FROM Employee WHERE empID=" & Me.wl_EmpID
            dt = clsDataStore.Access.FillStatement(ls_Sql)

            ' Each column follows the same pattern: a null gives a blank box or an unchecked box.
            ' Otherwise the value is appended to "" to make it a string. lblDisplay changes only
            ' when the name is not null.
            If dt.Rows.Count > 0 Then
                If dt.Rows(0).IsNull("empName") Then
                    txtName.Text = ""
                Else
                    txtName.Text = dt.Rows(0).Item("empName") & ""
                    Me.lblDisplay.Text = dt.Rows(0).Item("empName") & ""
                End If
                If dt.Rows(0).IsNull("empAddress") Then
                    txtAddress.Text = ""
                Else
                    txtAddress.Text = dt.Rows(0).Item("empAddress") & ""
                End If
                If dt.Rows(0).IsNull("empEmail") Then
                    txtEmail.Text = ""
                Else
                    txtEmail.Text = dt.Rows(0).Item("empEmail") & ""
                End If
                If dt.Rows(0).IsNull("empTelephone") Then
                    txtTelNo.Text = ""
                Else
                    txtTelNo.Text = dt.Rows(0).Item("empTelephone") & ""
                End If
                If dt.Rows(0).IsNull("empMobileNo") Then
                    txtMobileNo.Text = ""
                Else
                    txtMobileNo.Text = dt.Rows(0).Item("empMobileNo") & ""
                End If
                If dt.Rows(0).IsNull("empDesignation_usrcID") Then
                    chkHideAssign.CheckState = CheckState.Unchecked
                Else
                    ' Any non-zero value checks the box, which mirrors the 1 or 0 that wp_Edit
                    ' writes.
                    If dt.Rows(0).Item("empDesignation_usrcID") = 0 Then
                        chkHideAssign.CheckState = CheckState.Unchecked
                    Else
                        chkHideAssign.CheckState = CheckState.Checked
                    End If
                End If
                If dt.Rows(0).IsNull("empIsActive") Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    chkIsActive.Checked = CBool(dt.Rows(0).Item("empIsActive"))
                End If
                ' The two deactivation menu items are enabled only when the loaded employee is
                ' active.
                If Me.chkIsActive.Checked = False Then
                    Me.tsmiDeactivateUsers.Enabled = False
                    Me.tsmiDeactivateUsersTransferData.Enabled = False
                Else
                    Me.tsmiDeactivateUsers.Enabled = True
                    Me.tsmiDeactivateUsersTransferData.Enabled = True
                End If

                If dt.Rows(0).IsNull("empLoginID") Then
                    txtLogin.Text = ""
                Else
                    txtLogin.Text = dt.Rows(0).Item("empLoginID") & ""
                End If
                If dt.Rows(0).IsNull("empPassword") Then
                    txtPassword.Text = ""
                Else
                    ' The password box gets the stored value exactly as stored. wp_Edit compares
                    ' the box with this stored value to decide whether to hash it again.
                    txtPassword.Text = dt.Rows(0).Item("empPassword") & ""
                End If

                If dt.Rows(0).IsNull("profID") Then
                    ' Index -1 leaves no profile selected. If the record is saved that way,
                    ' wp_Edit writes profile 0.
                    cboProfile.SelectedIndex = -1
                Else
                    cboProfile.SelectedValue = dt.Rows(0).Item("profID")
                End If

                ' This removes error icons left on the name and email boxes by earlier validation.
                Call errProvider.SetError(Me.txtName, "")
                Call errProvider.SetError(Me.txtEmail, "")

                If dt.Rows(0).IsNull("empNotifySMS") Then
                    chkEmpSMS.CheckState = CheckState.Unchecked
                Else
                    chkEmpSMS.Checked = CBool(dt.Rows(0).Item("empNotifySMS"))
                End If

                If dt.Rows(0).IsNull("empNotifyEmail") Then
                    chkEmpMail.CheckState = CheckState.Unchecked
                Else
                    chkEmpMail.Checked = CBool(dt.Rows(0).Item("empNotifyEmail"))
                End If

                ' The login box is derived from the loaded data. Only when both the login and the
                ' password are empty is it unchecked and the login controls disabled. For example,
                ' a login name with an empty password still turns login on.
                If txtLogin.Text = "" And txtPassword.Text = "" Then
                    Me.chkLogin.CheckState = CheckState.Unchecked
                    Me.txtLogin.Enabled = False
                    Me.txtPassword.Enabled = False
                    Me.cboProfile.Enabled = False
                    Me.cboProfile.SelectedIndex = -1
                Else
                    Me.chkLogin.CheckState = CheckState.Checked
                    Me.txtLogin.Enabled = True
                    Me.txtPassword.Enabled = True
                    Me.cboProfile.Enabled = True
                End If

                If dt.Rows(0).IsNull("empShowCustomer_syscID") Then
                    cboShowCustomer.SelectedValue = -1
                Else
                    cboShowCustomer.SelectedValue = dt.Rows(0).Item("empShowCustomer_syscID")
                End If

                If dt.Rows(0).IsNull("empShowContract_syscID") Then
                    cboShowContract.SelectedValue = -1
                Else
                    cboShowContract.SelectedValue = dt.Rows(0).Item("empShowContract_syscID")
                End If

                'V3
                'Disable txtName, txtLogin, cboProfile and btnDelete controls When EmpID=1
                If lg_Edition = 2 Then
                    If wl_EmpID = 1 Then
                        Me.txtName.Enabled = False
                        Me.txtLogin.Enabled = False
                        Me.cboProfile.Enabled = False
                        Me.btnDelete.Enabled = False
                    Else
                        Me.btnDelete.Enabled = (gl_EmpID = -1 Or wo_ModuleRights.canDelete)
                    End If
                End If
            Else
                ' When no row matches, wl_EmpID is reset to 0 so the next save adds a new record,
                ' and the form is cleared.
                MsgBox("Employee Name does not Exists !", MsgBoxStyle.Exclamation, " Invalid Employee Name.")
                wl_EmpID = 0
                Call wp_Clear()
            End If

            ' Unless the licence type is enumLittleLicence.Y, wb_RequiresLogin_DB records whether
            ' the login box ended up checked after loading.
            If lg_LicenseType <> enumLittleLicence.Y Then

                If chkLogin.Checked = True Then
                    wb_RequiresLogin_DB = True
                Else
                    wb_RequiresLogin_DB = False
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " frmEmployee_Activated "

    Private Sub frmEmployee_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'NOT USED
    End Sub

#End Region

#Region "frmEmployee_ClientSized_Changed"

    ''' <summary>
    ''' The form title is set again through gp_SetFormTitle every time the client size changes.
    ''' </summary>
    Private Sub frmEmployee_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Employee (Users)")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " frmEmployee_FormClosing "

    ''' <summary>
    ''' Both steps share one Try, so an error while collapsing the search box skips clearing
    ''' objfrmEmployee.
    ''' </summary>
    Private Sub frmEmployee_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.uegbSearchBox.Expanded = False
            objfrmEmployee = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " frmEmployee_KeyDown "

    ''' <summary>
    ''' Escape asks before closing. The Ctrl shortcuts run the same actions as their buttons, but
    ''' only while the matching control is both enabled and visible, so rights and edition hiding
    ''' apply to the keyboard as well.
    ''' </summary>
    Private Sub frmEmployee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            If e.KeyValue = Keys.Escape Then
                ' The MsgBoxResult is held in a Long and compared with MsgBoxResult.Yes.
                Dim ll_res As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ComplaintTracker")
                If ll_res = MsgBoxResult.Yes Then
                    Call wp_Close()
                End If
            End If
            If e.Control Then
                ' KeyData includes every modifier, so Ctrl+Shift+N, for example, matches none of
                ' these cases.
                Select Case e.KeyData
                    Case Keys.Control Or Keys.N
                        If btnNew.Enabled And btnNew.Visible Then
                            Call wp_New()
                        End If
                    Case Keys.Control Or Keys.S
                        If btnSave.Enabled And btnSave.Visible Then
                            Call wp_Save()
                        End If
                    Case Keys.Control Or Keys.F
                        If btnShowSearch.Enabled And btnShowSearch.Visible Then
                            Call wp_ShowSearch()
                        End If
                    Case Keys.Control Or Keys.M
                        If tsddbEmpOptions.Enabled And tsddbEmpOptions.Visible Then
                            Call tsddbEmpOptions.ShowDropDown()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

    End Sub

#End Region

#Region " frmEmployee_Load "

    ''' <summary>
    ''' The order matters here. wp_fill binds the grid before wp_AddTbleStyles styles its columns by
    ''' index. wp_CheckViewRights fills wo_ModuleRights before any record is retrieved, and
    ''' wp_SetEdition hides controls before the search lists are filled.
    ''' </summary>
    Private Sub frmEmployee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.SD_Bg_2018
            Me.WindowState = FormWindowState.Maximized
            Me.Text = ""
            Me.lblDisplay.Text = ""
            Me.txtName.Focus()
            Call wp_fill()

            Call wp_AddTbleStyles()
            Call wp_CheckViewRights()
            Call wp_SetEdition()
            Call wp_FillSearchCombo()
            Call wp_FillSearchText()

            ' Edition 6 only: when the system setting for employee email or SMS is off, the
            ' matching notification box is disabled and unchecked.
            If lg_Edition = 6 Then
                Call wp_Get_CP_EmployeeEmail()
                Call wp_Get_CP_EmployeeSMS()
                If wb_cp_Employee_Email = False Then
                    chkEmpMail.Enabled = False
                    chkEmpMail.Checked = False
                End If
                If wb_cp_Employee_SMS = False Then
                    chkEmpSMS.Enabled = False
                    chkEmpSMS.Checked = False
                End If
            End If

            ' The login section starts off. It is switched on only when wp_Retrieve loads an
            ' employee that has a login or password.
            Me.chkLogin.CheckState = CheckState.Unchecked
            Me.txtLogin.Enabled = False
            Me.txtPassword.Enabled = False
            Me.cboProfile.Enabled = False

            ' This runs after wp_SetEdition, so the show-contract controls are hidden in every
            ' edition.
            Call wp_HideControls()

            ' btnEmpID is shown only when clsApp.Application.IsLive is False.
            If clsApp.Application.IsLive = True Then
                btnEmpID.Visible = False 'The Button should not be visible in the application
            Else
                btnEmpID.Visible = True 'visible ONLY for Development purposes.
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " wp_fill "

    ''' <summary>
    ''' Hides the show-contract label and combo. wp_Edit still writes the combo's selected value, or
    ''' 0 when none is selected.
    ''' </summary>
    Private Sub wp_HideControls()
        Me.Cursor = Cursors.WaitCursor
        Try
            'show contracts must not be used anymore
            Me.lblShowContract.Visible = False
            Me.cboShowContract.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Reads sscYesNo1 from the EmployeeSMS settings row and converts it to Boolean. If the read or
    ''' conversion fails, the message is shown and wb_cp_Employee_SMS keeps its previous value.
    ''' </summary>
    Private Sub wp_Get_CP_EmployeeSMS()
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim ls_sql As String = "SELECT " & ClsFieldParser.FieldIsNull("sscYesNo1", enumTypes.enumString) & " " &
                                   "FROM SystemSettingsChild WHERE sspID = " & enumSystemSettingsParent.EmployeeSMS

            wb_cp_Employee_SMS = CType(clsDataStore.Access.GetSingleValue(ls_sql), Boolean)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' This works the same way as the SMS setting, but uses the EmployeeEmail settings row and sets
    ''' wb_cp_Employee_Email.
    ''' </summary>
    Private Sub wp_Get_CP_EmployeeEmail()
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim ls_sql As String = "SELECT " & ClsFieldParser.FieldIsNull("sscYesNo1", enumTypes.enumString) & " " &
                                   "FROM SystemSettingsChild WHERE sspID = " & enumSystemSettingsParent.EmployeeEmail

            wb_cp_Employee_Email = CType(clsDataStore.Access.GetSingleValue(ls_sql), Boolean)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A gl_EmpID of -1 enables every action without loading rights. Otherwise the rights for
    ''' eModules.Master_Employee are loaded into wo_ModuleRights, and Save starts from CanAdd until
    ''' wp_Retrieve switches it to CanEdit. The add-designation and add-profile buttons follow
    ''' whether the matching main-menu items are enabled, and they are changed only in this second
    ''' branch.
    ''' </summary>
    Private Sub wp_CheckViewRights()
        Me.Cursor = Cursors.WaitCursor
        Try

            'gather the rights and enable/disable the controls
            If gl_EmpID = -1 Then
                Me.btnNew.Enabled = True
                Me.btnSave.Enabled = True
                Me.btnDelete.Enabled = True
                Me.tsmiActivateUsers.Enabled = True
                Me.tsmiDeactivateUsers.Enabled = True
                Me.tsmiDeactivateUsersTransferData.Enabled = True
            Else
                wo_ModuleRights = gf_GetModuleRights(eModules.Master_Employee)
                Me.btnNew.Enabled = wo_ModuleRights.CanAdd
                Me.btnSave.Enabled = wo_ModuleRights.CanAdd
                Me.btnDelete.Enabled = wo_ModuleRights.canDelete
                Me.tsmiActivateUsers.Enabled = wo_ModuleRights.CanEdit
                Me.tsmiDeactivateUsers.Enabled = wo_ModuleRights.CanEdit
                Me.tsmiDeactivateUsersTransferData.Enabled = wo_ModuleRights.CanEdit
                Me.btnAddempDesignationCombo.Enabled = ow_Main.UtmMenu.Tools.Item("mnuParameter").SharedProps.Enabled
                Me.btnAddProfile.Enabled = ow_Main.UtmMenu.Tools.Item("mnuProfile").SharedProps.Enabled
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
