' Drives the employee maintenance form: it adapts the layout to the edition number in lg_Edition,
' loads the profile, show-contract and show-customer combos and the active-employee grid, and
' routes the New, Save, Delete, Close and Search actions to the wp_ routines. The shared state is
' wl_EmpID: zero means a new record, a grid click sets it from the hidden first column before
' clearing and retrieving that employee, and Save resets it to zero after refilling. wp_Fill runs
' the combo and grid loaders in turn. The grid styling in wp_AddTbleStyles addresses columns by
' position, so it depends on the column order of the grid query. Most routines set a wait cursor,
' report any exception in a critical message box, then restore the arrow cursor.
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports System.Data.SqlClient
Imports Infragistics.Excel


Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region " Form Events  "

    ''' <summary>
    ''' will set UI based on edition
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_SetEdition()
        ' Both Select Case levels test lg_Edition: the outer one admits 2 to 8 and the inner one
        ' picks the per-edition changes. There is no inner branch for 7, so edition 7 and any
        ' value outside 2 to 8 keep the designer layout.
        Cursor = Cursors.WaitCursor

        Try

            Select Case lg_Edition
                Case 2 To 8
                    Select Case lg_Edition

                        Case 2  'Lite edition(Free version), rules are Note sure
                            ' Edition 2 hides the designation controls, the profile buttons, the
                            ' active flag and the deactivate/transfer menu item. It widens the
                            ' profile combo to 301 to use the freed space.
                            lblDesignation.Visible = False
                            grdEmployee.Columns(5).Visible = False
                            cboDesignation.Visible = False
                            btnAddempDesignationCombo.Visible = False
                            btnRefreshEmpDesignationCombo.Visible = False
                            btnAddProfile.Visible = False
                            btnProfileRefresh.Visible = False
                            grdEmployee.Columns(5).Visible = False
                            chkIsActive.Visible = False
                            tsmiDeactivateUsersTransferData.Visible = False
                            cboProfile.Width = 301

                            'serach users
                            lblByText.Visible = False
                            ' Only the name search remains for edition 2, so both the free-text
                            ' and dropdown search rows are hidden. The buttons and name box are
                            ' moved up into a narrower 380-wide box.
                            cboSearchText.Visible = False
                            txtSearchValue.Visible = False

                            lblByDropdown.Visible = False
                            cboSearchCombo.Visible = False
                            cboSearchValue.Visible = False

                            btnSearch.Left = 259
                            btnSearch.Top = 53
                            btnShowAll.Left = 23
                            btnShowAll.Top = 53


                            txtSearchName.Location = New Point(95, 10)
                            txtSearchName.Width = 240
                            uegbSearchBox.Width = 380
                            btnSearchClose.Location = New Point(340, 3)


                            ' The box is expanded before its height is given and collapsed again
                            ' right after, so the search box starts closed.
                            uegbSearchBox.Expanded = True
                            uegbSearchBox.Height = 125

                            uegbSearchBox.Expanded = False

                            ' Editions 2, 3, 4, 5, 6 and 8 all hide the Notification tab.
                            utcEmployee.VisibleTabs("Notification").Visible = False

                            'lite version, rules not sure
                            lblMobileNo.Visible = False
                            txtMobileNo.Visible = False
                            ' With the mobile row hidden, the e-mail label and box move up to y
                            ' 160 and 157 to take its place. Editions 3 and 8 use the same
                            ' coordinates.
                            lblEmail.Location = New Point(21, 160)
                            txtEmail.Location = New Point(131, 157)
                            lblMyMenu.Visible = False
                            lblShowContract.Visible = False
                            cboShowContract.Visible = False
                            lblShowCustomer.Visible = False
                            cboShowCustomer.Visible = False
                            chkHideAssign.Visible = False
                        Case 3   'just trial version
                            ' Edition 3 keeps the free-text search but hides the dropdown search
                            ' row. The Search and Show All buttons therefore sit at y 90, and the
                            ' box is given a height of 170.
                            lblByDropdown.Visible = False
                            cboSearchCombo.Visible = False
                            cboSearchValue.Visible = False

                            utcEmployee.VisibleTabs("Notification").Visible = False
                            lblMobileNo.Visible = False
                            txtMobileNo.Visible = False
                            lblEmail.Location = New Point(21, 160)
                            txtEmail.Location = New Point(131, 157)
                            lblDesignation.Location = New Point(21, 191)
                            cboDesignation.Location = New Point(131, 186)
                            btnAddempDesignationCombo.Location = New Point(382, 191)
                            btnRefreshEmpDesignationCombo.Location = New Point(407, 191)
                            chkIsActive.Location = New Point(21, 218)
                            lblDesignation.Visible = False
                            cboDesignation.Visible = False
                            btnAddempDesignationCombo.Visible = False
                            btnRefreshEmpDesignationCombo.Visible = False

                            ' chkIsActive is positioned twice in this branch; this later y of 185
                            ' is the one that takes effect.
                            chkIsActive.Location = New Point(21, 185)

                            lblMyMenu.Visible = False
                            lblShowContract.Visible = False
                            cboShowContract.Visible = False
                            lblShowCustomer.Visible = False
                            cboShowCustomer.Visible = False
                            btnSearch.Location = New Point(374, 90)
                            btnShowAll.Location = New Point(23, 90)
                            uegbSearchBox.Expanded = True
                            uegbSearchBox.Height = 170
                            uegbSearchBox.Expanded = False
                            ' Editions 3 and 8 relabel the hide-assign check box to Assign
                            ' Complaint; other editions keep its designer text.
                            chkHideAssign.Text = "Assign Complaint"

                        Case 8   'Call Center

                            ' Edition 8 keeps the search box and active flag as designed but hides
                            ' the notification, menu, show-contract, show-customer, mobile and
                            ' designation controls.
                            utcEmployee.VisibleTabs("Notification").Visible = False
                            lblMyMenu.Visible = False
                            lblShowContract.Visible = False
                            cboShowContract.Visible = False
                            lblShowCustomer.Visible = False
                            cboShowCustomer.Visible = False

                            lblMobileNo.Visible = False
                            txtMobileNo.Visible = False

                            lblDesignation.Visible = False
                            cboDesignation.Visible = False
                            btnAddempDesignationCombo.Visible = False
                            btnRefreshEmpDesignationCombo.Visible = False

                            lblEmail.Location = New Point(21, 160)
                            txtEmail.Location = New Point(131, 157)

                            lblDesignation.Location = New Point(21, 191)
                            cboDesignation.Location = New Point(131, 186)

                            btnAddempDesignationCombo.Location = New Point(382, 191)
                            btnRefreshEmpDesignationCombo.Location = New Point(407, 191)
                            chkIsActive.Location = New Point(21, 190)
                            chkHideAssign.Text = "Assign Complaint"
                        Case 4   'just trial version

                            ' Editions 4 and 5 hide only the notification tab, the menu label and
                            ' the show-contract and show-customer selectors. Edition 6 hides the
                            ' notification tab alone.
                            utcEmployee.VisibleTabs("Notification").Visible = False
                            lblMyMenu.Visible = False
                            lblShowContract.Visible = False
                            cboShowContract.Visible = False
                            lblShowCustomer.Visible = False
                            cboShowCustomer.Visible = False

                        Case 5
                            utcEmployee.VisibleTabs("Notification").Visible = False
                            lblMyMenu.Visible = False
                            lblShowContract.Visible = False
                            cboShowContract.Visible = False
                            lblShowCustomer.Visible = False
                            cboShowCustomer.Visible = False

                        Case 6
                            utcEmployee.VisibleTabs("Notification").Visible = False

                    End Select
            End Select
            ' The license test runs after the edition switch for every edition, so license type 1
            ' hides the employee options drop-down whatever lg_Edition holds.
            If lg_LicenseType = 1 Then
                'hide unwanted obj
                tsddbEmpOptions.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_New()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_New()

        Cursor = Cursors.WaitCursor
        Try
            ' Zero in wl_EmpID marks the form as holding a new employee, which sends the next Save
            ' down the add path.
            wl_EmpID = 0

            wp_Clear()
            grdEmployee.ClearSelection()
            ' The General tab is selected and login is unchecked after clearing, so a new entry
            ' starts on the first page with no login.
            utcEmployee.Tabs("General").Selected = True
            chkLogin.CheckState = CheckState.Unchecked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Save()

        Cursor = Cursors.WaitCursor
        Try

            ' Nothing is written unless wf_Isvalid passes; otherwise the form keeps its values and
            ' wl_EmpID.
            If wf_Isvalid() = True Then

                If wl_EmpID = 0 Then

                    ' For a new record, wf_CanAddEmployee gates the insert. If it refuses and the
                    ' pair of edition 2 with license type 1 is not in force, only
                    ' wl_DeactivateEmloyeeID is set to 0, and the save goes on to the refill and
                    ' clear below without calling wp_Add. With that pair in force, a limit message
                    ' is shown and the routine leaves before refreshing.
                    If wf_CanAddEmployee() Then
                        wp_Add()
                    Else
                        If (Not (lg_Edition = 2 And lg_LicenseType = 1)) Then
                            wl_DeactivateEmloyeeID = 0
                        Else
                            MsgBox("You have exceeded the maximum users limit for Lite(Free Edition) " & vbCrLf & vbCrLf & "If you wish to purchase licensed edition, kindly contact Galbetia.com", MsgBoxStyle.Exclamation, "ComplaintTracker")
                            Exit Sub
                        End If
                    End If

                Else
                    ' Editing under license type 1 skips wf_CanEditEmployee and always calls
                    ' wp_Edit. Any other license type needs that check to pass, or the routine
                    ' exits with the form unchanged.
                    If lg_LicenseType <> 1 Then
                        If wf_CanEditEmployee() Then
                            wp_Edit()
                        Else
                            Exit Sub
                        End If
                    Else
                        wp_Edit()
                    End If
                End If

                ' After an add or edit path, the combos and grid are reloaded, then wl_EmpID is
                ' reset and the fields cleared, so the next Save starts as a new record.
                wp_fill()

                wl_EmpID = 0
                wp_Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

        Cursor = Cursors.Arrow

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Delete()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Close()

        Try
            ' Me.Close raises the form's closing events, so an exception thrown by them is caught
            ' here rather than in btnClose_Click.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

    End Sub

    Private Sub wp_fillcboProfile()

        Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String

            ' Edition 2 limits the profile list to profile IDs 1 and 3; other editions list every
            ' profile. Both lists are sorted by name.
            If lg_Edition = 2 Then
                ls_SQL = "SELECT profID,profName FROM Profile Where profID IN (1,3) ORDER BY profName "
            Else
                ls_SQL = "SELECT profID,profName FROM Profile ORDER BY profName"
            End If

            cboProfile.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboProfile.DisplayMember = "profName"
            cboProfile.ValueMember = "profID"
            ' SelectedIndex -1 leaves the combo blank after binding instead of showing the first
            ' profile.
            cboProfile.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Cursor = Cursors.WaitCursor
        Try
            ' Each loader catches and reports its own errors, so a failure in one, for example the
            ' profile query, does not stop the grid and the two show combos from loading.
            wp_fillcboProfile()
            wp_fillgrdEmployee()

            wp_FillCboShowContract()
            wp_FillCboShowCustomer()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_FillCboShowCustomer()
        Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String

            ' This lists the children of parent 2 except ID 9, plus a row with ID 0 and text -
            ' NONE -. That literal row is selected once per sysChild row, and UNION removes
            ' duplicates, so it appears once; if sysChild were empty it would not appear at all.
            ls_sql = " SELECT syscID,syscName FROM sysChild WHERE syspID = " & 2 & " and syscID not in (9) UNION SELECT '0',' - NONE - ' FROM sysChild "

            cboShowCustomer.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboShowCustomer.DisplayMember = "syscName"
            cboShowCustomer.ValueMember = "syscID"
            cboShowCustomer.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_FillCboShowContract()
        Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String

            ' This follows the same pattern as the customer list, but for parent 3 with no
            ' exclusion, and ID 0 again labelled - NONE -.
            ls_sql = " SELECT syscID,syscName FROM sysChild WHERE syspID = " & 3 & " UNION SELECT '0',' - NONE - ' FROM sysChild "

            cboShowContract.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboShowContract.DisplayMember = "syscName"
            cboShowContract.ValueMember = "syscID"
            cboShowContract.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub

    Public Sub wp_fillgrdEmployee()

        Cursor = Cursors.WaitCursor
        Try
            Dim ls_Sql As String
            ' Only active employees are listed. The nine columns, in this order, are what
            ' wp_AddTbleStyles formats by index and what the grid click reads from column 0 as
            ' empID.
            ls_Sql = "SELECT Employee.empID,Employee.empName,Employee.empAddress,Employee.empTelePhone, Employee.empEMail, " & _
                    "usrChild.usrcName AS Designation,Employee.empLoginID,Profile.profName AS ProfileName, Employee.empIsActive as [Is Active] " & _
                    "FROM (Employee LEFT JOIN Profile ON Employee.profID=Profile.profID) " & _
                    "LEFT JOIN usrChild ON Employee.empDesignation_usrcID=usrChild.usrcID " & _
                    " WHERE empIsActive =" & ClsValueParser.BooleanValue(True) & _
                    " ORDER BY empName"

            grdEmployee.DataSource = clsDataStore.Access.FillStatement(ls_Sql)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")

        End Try
        Cursor = Cursors.Arrow
    End Sub

#Region "grdEmployee"

    Private Sub grdEmployee_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEmployee.CellClick

        Cursor = Cursors.WaitCursor
        Try

            ' An empty grid has no current row, so the click is ignored rather than reading
            ' CurrentRow.
            If grdEmployee.RowCount = 0 Then Exit Try

            ' Column 0 holds empID, hidden by wp_AddTbleStyles. It becomes the key used by
            ' wp_Retrieve and the value that sends wp_Save down the edit path.
            wl_EmpID = CInt(grdEmployee.Item(0, grdEmployee.CurrentRow.Index).Value)

            ' Fields are cleared first so that nothing from the previously shown employee stays in
            ' the controls before wp_Retrieve loads the clicked one.
            wp_Clear()

            wp_Retrieve()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")

        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_AddTbleStyles()

        Cursor = Cursors.WaitCursor
        Try

            With grdEmployee

                ' Indexes here follow the grid query's SELECT order: 0 empID, 1 name, 2 address, 3
                ' telephone, 4 e-mail, 5 designation, 6 login, 7 profile, 8 active. Only 1, 6, 8
                ' and, outside edition 2, 7 end up visible.
                .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)

                '.empid
                .Columns(0).Visible = False

                '.empName
                .Columns(1).HeaderText = "Name"
                .Columns(1).Width = 150
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                '.empAddress
                .Columns(2).Visible = False
                '.empTelePhone
                .Columns(3).Visible = False
                '.empEmpEmail
                .Columns(4).Visible = False

                '.empDesignation
                .Columns(5).Visible = False
                .Columns(5).HeaderText = "Designation"
                .Columns(5).Width = 100
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                '.LoginID
                .Columns(6).HeaderText = "Login Name"
                .Columns(6).Width = 150
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                '.Profile_Name
                If lg_Edition = 2 Then
                    ' Edition 2 hides the profile column; other editions show it 150 wide and
                    ' read-only.
                    .Columns(7).Visible = False
                Else
                    .Columns(7).HeaderText = "Profile Name"
                    .Columns(7).Width = 150
                    .Columns(7).Resizable = DataGridViewTriState.True
                    .Columns(7).ReadOnly = True
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                '.empIsActive
                .Columns(8).HeaderText = "Is Active"
                .Columns(8).Width = 100
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")

        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

    Private Sub grdEmployee_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEmployee.CellContentClick

    End Sub

#Region "Designation combo small buttons"
    Private Sub btnRefreshEmpDesignationCombo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshEmpDesignationCombo.Click

        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

    End Sub

    Private Sub btnAddempDesignationCombo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddempDesignationCombo.Click
        Cursor = Cursors.WaitCursor
        Try
            ' A single parameter form is kept in ObjectForm.ObjFrmParameter. When none exists, one
            ' is created as an MDI child of ow_Main, shown, and set to the Designation parameter
            ' type; otherwise the existing form is focused without changing its type.
            If IsNothing(ObjectForm.ObjFrmParameter) Then
                ObjectForm.ObjFrmParameter = New frmParameter
                ObjectForm.ObjFrmParameter.MdiParent = ow_Main
                ObjectForm.ObjFrmParameter.Show()
                ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = eUsrParent.Designation
            Else
                ObjectForm.ObjFrmParameter.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

    '******************************** Search *************************************
#Region "Search"
    Private Sub wp_Search()

        ' ClsConditionBuilder collects one condition per filled criterion on top of BaseQuery.
        ' GetQuery returns the combined SQL, and the name ordering is then appended to it.
        Dim ocb As New ClsConditionBuilder

        Cursor = Cursors.WaitCursor
        Try
            Cursor = Cursors.WaitCursor
            Dim ls_sql As String
            ls_sql = "SELECT Employee.empID,Employee.empName,Employee.empAddress,Employee.empEMail, Employee.empTelePhone," & _
                      "usrChild.usrcName AS Designation,Employee.empLoginID, " & _
                      "Profile.profName AS ProfileName, Employee.empIsActive as [Is Active] " & _
                      "FROM (Employee LEFT JOIN Profile ON Employee.profID=Profile.profID) " & _
                      "LEFT JOIN usrChild ON Employee.empDesignation_usrcID=usrChild.usrcID"

            ocb.BaseQuery = ls_sql

            Dim li_SearchCombo As Object
            Dim li_SearchName As Object

            ' The name search uses a Contains match on empName. An empty box clears any earlier
            ' error icon and adds no condition.
            If txtSearchName.Text <> gs_BlankString Then
                ' Quotes, asterisks and square brackets are rejected before any condition is
                ' added. Exit Try leaves the error icon on the box and runs no query.
                If BasCommon.HasSpecialChr(txtSearchName.Text) Then

                    errProvider.SetError(txtSearchName, "Search criteria does not allow following characters:" & vbCrLf & "',*,[,]")
                    Exit Try
                Else
                    errProvider.SetError(txtSearchName, gs_BlankString)
                    ocb.Add("empName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchName.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                errProvider.SetError(txtSearchName, gs_BlankString)
            End If

            If (txtSearchValue.Text <> gs_BlankString) Then
                If BasCommon.HasSpecialChr(txtSearchValue.Text) Then
                    errProvider.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                    Exit Try
                Else
                    errProvider.SetError(txtSearchValue, gs_BlankString)
                    ' cboSearchText picks the column for the free-text value: 1 address, 2
                    ' telephone, 3 mobile, 4 e-mail, 5 login ID; any other value adds no
                    ' condition. For example, value 4 with text abc adds a Contains test for abc
                    ' on Employee.empEMail.
                    li_SearchName = cboSearchText.SelectedValue

                    If li_SearchName = 1 Then
                        ocb.Add("Employee.empAddress", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    ElseIf li_SearchName = 2 Then
                        ocb.Add("Employee.empTelePhone", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    ElseIf li_SearchName = 3 Then
                        ocb.Add("Employee.empMobileNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    ElseIf li_SearchName = 4 Then
                        ocb.Add("Employee.empEMail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    ElseIf li_SearchName = 5 Then
                        ocb.Add("Employee.empLoginID", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    End If
                End If
            End If

            ' The dropdown criterion applies only when cboSearchValue has a selection.
            ' cboSearchCombo 1 compares that value with the designation ID and 2 with the profile
            ' ID, both as numeric equality.
            If IsNothing(cboSearchValue.SelectedValue) = False Then

                li_SearchCombo = cboSearchCombo.SelectedValue

                If li_SearchCombo = 1 Then
                    ocb.Add("Employee.empDesignation_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                ElseIf li_SearchCombo = 2 Then
                    ocb.Add("Employee.profID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                End If

            End If

            ' Unlike wp_fillgrdEmployee, the base query has no active filter, so a search can list
            ' inactive employees as well.
            ls_sql = ocb.GetQuery()

            ls_sql = ls_sql & " ORDER BY empName"

            grdEmployee.DataSource = clsDataStore.Access.FillStatement(ls_sql)

            ' The selection is cleared after rebinding, so no employee appears picked until the
            ' user clicks a row, which is what loads it into the form.
            grdEmployee.ClearSelection()

            Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")

        End Try
        Cursor = Cursors.Arrow

    End Sub

#End Region

#End Region

End Class
