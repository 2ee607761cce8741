''' <summary>The employee window, and the rules its adding, editing, deleting and searching rest on.</summary>
Public Class EmployeeTests
    Inherits ProgramTest

    ''' <summary>Opens the window from the menu; a licensed edition first when al_Users is given.</summary>
    Private Function OpenEmployees(Optional ByVal al_Users As Long = 0) As frmEmployee
        ' With the default of 0 the edition set up at startup stays in force, and the Lite-limit
        ' test depends on that; any positive count switches to the licensed edition first.
        If al_Users > 0 Then
            lg_Edition = 4
            lg_LicenseType = 2
            ' NoOfUsers is the login-user limit; the licensed-edition test shows the non-login
            ' limit at twice it, so a value of 1 gives the counts 1/1 and 2/2.
            og_License.NoOfUsers = al_Users
        End If
        ' The menu click assigns objfrmEmployee, and the function returns that global, so the test
        ' drives the same instance the program tracks.
        MenuItem("mnuEmployee").PerformClick()
        Return objfrmEmployee
    End Function

    Private Function Names(ByVal ao_Form As frmEmployee) As String()
        ' Cell 1 holds the name, and the array keeps grid row order, so every equality assert on
        ' it checks the display order too.
        Return ao_Form.grdEmployee.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
    End Function

    ''' <summary>Clicks the employee's row in the grid.</summary>
    Private Sub Pick(ByVal ao_Form As frmEmployee, ByVal as_Name As String)
        ' First throws when no row has the name, so a missing employee fails the test here instead
        ' of picking a wrong row.
        Dim lo_Row As DataGridViewRow = ao_Form.grdEmployee.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = as_Name)
        ao_Form.grdEmployee.CurrentCell = lo_Row.Cells(1)
        ' Setting CurrentCell only moves the selection; raising OnCellClick runs the handler a
        ' real click would, which loads the row into the edit fields.
        Raise(ao_Form.grdEmployee, "OnCellClick", New DataGridViewCellEventArgs(1, lo_Row.Index))
    End Sub

    ''' <summary>
    ''' An empty as_Login fills a non-login employee, with login unchecked, a blank password and no
    ''' profile (index -1); any login also sets the password "pw" and the first profile, which the
    ''' first test reads back as Administrator.
    ''' </summary>
    Private Sub Fill(ByVal ao_Form As frmEmployee, ByVal as_Name As String, Optional ByVal as_Login As String = "")
        ao_Form.txtName.Text = as_Name
        ao_Form.chkLogin.Checked = as_Login <> ""
        ao_Form.txtLogin.Text = as_Login
        ao_Form.txtPassword.Text = If(as_Login = "", "", "pw")
        ao_Form.cboProfile.SelectedIndex = If(as_Login = "", -1, 0)
    End Sub

    Private Function Save(ByVal ao_Form As frmEmployee) As List(Of String)
        ' The saved message is answered with OK and its text is returned; a check that fails
        ' reports through the error provider, so the list then comes back empty.
        Return Answer(Sub() ao_Form.btnSave.PerformClick(), "OK")
    End Function

    Private Function AddEmployee(ByVal as_Name As String, Optional ByVal as_Login As String = "", Optional ByVal ab_Active As Boolean = True) As Long
        ' Writing straight to the table skips the window's checks and user limits, so tests can
        ' set up rows the form would refuse; the returned value serves as the new empID.
        Return clsDataStore.Access.InsertStatement("INSERT INTO Employee (empName, empLoginID, empIsActive) VALUES (?, ?, ?)", as_Name, as_Login, ClsValueParser.BooleanValue(ab_Active))
    End Function

    <Fact>
    Public Sub AddsPicksEditsAndDeletesAnEmployee()
        Dim lo_Form As frmEmployee = OpenEmployees()
        Fill(lo_Form, "Bob", "bob")
        lo_Form.txtEmail.Text = "bob@example.com;b.b@example.org"
        Assert.Equal({"Employee Saved"}, Save(lo_Form))
        ' The seeded administrator is always in the grid, so one save gives two rows.
        Assert.Equal({"Administrator", "Bob"}, Names(lo_Form))

        Pick(lo_Form, "Bob")
        ' Picking reloads every field from the stored row, including both semicolon-separated
        ' addresses and the profile chosen by index 0.
        Assert.Equal({"bob", "bob@example.com;b.b@example.org", "Administrator"}, {lo_Form.txtLogin.Text, lo_Form.txtEmail.Text, lo_Form.cboProfile.Text})
        lo_Form.txtName.Text = "Robert"
        ' Because a row is picked, this save updates that row instead of inserting, as the lookup
        ' by login below confirms.
        Assert.Equal({"Employee Saved"}, Save(lo_Form))
        Assert.Equal("Robert", Sql("SELECT empName FROM Employee WHERE empLoginID = 'bob'"))

        ' The password is stored hashed, and an edit that leaves it keeps it.
        Assert.NotEqual("pw", Sql("SELECT empPassword FROM Employee WHERE empLoginID = 'bob'"))
        ' Signing in with the first password after the rename shows the edit kept the stored hash;
        ' SignIn also disposes every open form, which is why the window is reopened next.
        Assert.Empty(SignIn("bob", "pw"))
        lo_Form = OpenEmployees()
        Pick(lo_Form, "Robert")
        ' Delete first asks for confirmation (Yes) and then reports the result (OK).
        Assert.Equal({"Do you wish to Delete the selected Employee?", "Employee Deleted"}, Answer(Sub() lo_Form.btnDelete.PerformClick(), "Yes", "OK"))
        Assert.Equal({"Administrator"}, Names(lo_Form))
    End Sub

    <Fact>
    Public Sub SaveRefusesAMissingNameAWrongEmailAndADuplicateLogin()
        Dim lo_Form As frmEmployee = OpenEmployees()
        ' With nothing filled, the name check fails first and reports on the error provider, so
        ' the list Save returns is not needed.
        Save(lo_Form)
        Assert.Equal("Please enter Employee Name", lo_Form.errProvider.GetError(lo_Form.txtName))
        Fill(lo_Form, "Bob")
        ' The first address is complete, but the second lacks a domain, and one bad address fails
        ' the whole field.
        lo_Form.txtEmail.Text = "bob@example.com;bob@"
        Save(lo_Form)
        Assert.Equal("Please enter valid Email address", lo_Form.errProvider.GetError(lo_Form.txtEmail))
        ' "admin" is the seeded administrator's login, so it is a duplicate; the email box is
        ' cleared so that check passes first.
        Fill(lo_Form, "Bob", "admin")
        lo_Form.txtEmail.Text = ""
        Save(lo_Form)
        Assert.Equal("Duplicate Login Name", lo_Form.errProvider.GetError(lo_Form.txtLogin))
        ' Only the administrator remains: none of the three refused saves wrote a row.
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM Employee"))
    End Sub

    <Fact>
    Public Sub LiteEditionCapsTheTableAtThreeEmployeesCountingInactiveOnes()
        AddEmployee("Ann")
        ' With the administrator this makes three rows, one of them inactive; the form still
        ' counts it, so a fourth is refused.
        AddEmployee("Old", ab_Active:=False)
        Dim lo_Form As frmEmployee = OpenEmployees()
        Fill(lo_Form, "Bob")
        ' Single also asserts that exactly one message box was shown.
        Assert.StartsWith("You have exceeded the maximum users limit for Lite(Free Edition)", Save(lo_Form).Single())
        Assert.Equal(3L, Sql("SELECT COUNT(*) FROM Employee"))
    End Sub

    <Fact>
    Public Sub LicensedEditionKeepsTheLoginAndNonLoginLimits()
        AddEmployee("Ann")
        Dim lo_Form As frmEmployee = OpenEmployees(1)
        ' One login user is licensed, and the administrator is it.
        Fill(lo_Form, "Bob", "bob")
        ' The administrator already fills the single login place, so 1/1 is reached before the new
        ' login is stored.
        Assert.Contains("The maximum number of Login users (1/1) has been reached.", Save(lo_Form).Single())
        ' Twice as many non-login users: Ann and one more.
        Fill(lo_Form, "Cid")
        ' The first employee plus this one make two non-login users, the full allowance.
        Assert.Equal({"Employee Saved"}, Save(lo_Form))
        Fill(lo_Form, "Dee")
        ' A third non-login employee would exceed the 2/2 allowance, so it is refused.
        Assert.Contains("The maximum number of Non-login users (2/2) has been reached.", Save(lo_Form).Single())
        ' Making a non-login user a login user is an edit that the login limit refuses.
        Pick(lo_Form, "Ann")
        ' Giving the picked non-login row a login turns the save into a status change, which is
        ' checked against the full login limit.
        Fill(lo_Form, "Ann", "ann")
        Assert.Contains("User status cannot be changed from Non-login to Login.", Save(lo_Form).Single())
        ' The refused edit leaves the empty login that the setup helper stored.
        Assert.Equal("", Sql("SELECT empLoginID FROM Employee WHERE empName = 'Ann'"))
        ' The check-users menu reports both counts in one message, joined by CRLF.
        Assert.Equal({"Login Users : 1/1" & vbCrLf & "Non login Users : 2/2"}, Answer(Sub() lo_Form.tsmiCheckUsers.PerformClick(), "OK"))
    End Sub

    <Fact>
    Public Sub DeleteIsRefusedWhileTheEmployeeIsInUseOrTheProfileHasNoDeleteRight()
        Dim ll_EmpID As Long = AddEmployee("Ann")
        ' A WorkDone row that refers to the employee is what keeps the delete from succeeding.
        clsDataStore.Access.InsertStatement("INSERT INTO WorkDone (empID) VALUES (?)", ll_EmpID)
        Dim lo_Form As frmEmployee = OpenEmployees()
        Pick(lo_Form, "Ann")
        ' Index 1 is the second message, after the confirmation was answered Yes.
        Assert.StartsWith("Could not delete Employee", Answer(Sub() lo_Form.btnDelete.PerformClick(), "Yes", "OK")(1))
        Assert.Equal({"Administrator", "Ann"}, Names(lo_Form))

        ' A Manager may add and edit employees but not delete them.
        clsDataStore.Access.InsertStatement("INSERT INTO Employee (empName, empLoginID, empPassword, profID) VALUES ('Max', 'max', 'pw', 2)")
        ' SignIn closes every form and signs in again as the Manager, so the window is reopened
        ' under that profile.
        SignIn("max", "pw")
        lo_Form = OpenEmployees()
        Pick(lo_Form, "Ann")
        ' Even with a row picked, the delete button stays disabled for a profile without the
        ' delete right.
        Assert.False(lo_Form.btnDelete.Enabled)
    End Sub

    <Fact>
    Public Sub SearchesByNameTextFieldAndProfileAndRefusesSpecialCharacters()
        clsDataStore.Access.InsertStatement("INSERT INTO Employee (empName, empAddress, empLoginID, profID, empIsActive) VALUES ('Ann', '1 Hill Rd', 'ann', 3, 0), ('Bob', '2 Dale Rd', '', 0, 1)")
        ' Licensing five users keeps the two seeded rows within the limits.
        Dim lo_Form As frmEmployee = OpenEmployees(5)
        lo_Form.btnShowSearch.PerformClick()
        lo_Form.txtSearchName.Text = "n"
        lo_Form.btnSearch.PerformClick()
        ' The name search is a substring match: "n" is in "Administrator" and "Ann" but not in
        ' "Bob".
        Assert.Equal({"Administrator", "Ann"}, Names(lo_Form))

        lo_Form.txtSearchName.Text = ""
        ' Key "1" is Address in the text-field list, as the search-list test shows; it is matched
        ' as a string.
        lo_Form.cboSearchText.SelectedValue = "1"
        lo_Form.txtSearchValue.Text = "Dale"
        lo_Form.btnSearch.PerformClick()
        ' With the name box cleared, only the address filter applies, and "Dale" occurs in one
        ' address only.
        Assert.Equal({"Bob"}, Names(lo_Form))

        lo_Form.txtSearchValue.Text = ""
        lo_Form.cboSearchCombo.SelectedValue = "2"
        ' Setting SelectedValue in code does not raise SelectionChangeCommitted, so the event is
        ' raised by hand to fill cboSearchValue for key "2", Profile.
        Raise(lo_Form.cboSearchCombo, "OnSelectionChangeCommitted", EventArgs.Empty)
        ' The profile list takes a Long ID, so 3L selects profile 3.
        lo_Form.cboSearchValue.SelectedValue = 3L
        lo_Form.btnSearch.PerformClick()
        ' The profile filter alone applies now, and only one employee holds profile 3.
        Assert.Equal({"Ann"}, Names(lo_Form))

        lo_Form.txtSearchName.Text = "[A"
        lo_Form.btnSearch.PerformClick()
        ' "[" is one of the special characters, so the search is refused on the name box.
        Assert.StartsWith("Search criteria does not allow", lo_Form.errProvider.GetError(lo_Form.txtSearchName))
        ' A refused search leaves the grid with the last result.
        Assert.Equal({"Ann"}, Names(lo_Form))

        lo_Form.btnShowAll.PerformClick()
        ' Show all drops every filter, so all three rows return in name order.
        Assert.Equal({"Administrator", "Ann", "Bob"}, Names(lo_Form))
    End Sub

    <Fact>
    Public Sub DeactivateUnassignsOnlyOpenWork()
        Dim ll_EmpID As Long = AddEmployee("Ann")
        ' One complaint is still open (closer 0) and one is closed (closer 1), so only the first
        ' should lose its assignment.
        clsDataStore.Access.UpdateStatement("INSERT INTO Complaint (compAssignedTo_empId, compAssignedDate, compCloseBy_empID) VALUES (?, '2026-12-01 10:00:00', 0), (?, '2026-12-01 10:00:00', 1)", ll_EmpID, ll_EmpID)
        ' The one service row is open, with closer 0.
        clsDataStore.Access.UpdateStatement("INSERT INTO Service (svrAssignedTo_empID, svrAssignDate, svrClosedBy_empID) VALUES (?, '2026-12-01 10:00:00', 0)", ll_EmpID)
        Dim lo_Form As frmEmployee = OpenEmployees(5)
        Pick(lo_Form, "Ann")
        ' Deactivation asks Yes first, then reports; index 1 is that report.
        Dim lo_Said As List(Of String) = Answer(Sub() lo_Form.tsmiDeactivateUsers.PerformClick(), "Yes", "OK")
        Assert.Equal("Selected Employee Deactivated", lo_Said(1))
        ' The deactivated employee leaves the grid.
        Assert.Equal({"Administrator"}, Names(lo_Form))
        ' The open complaint is reset to no assignee with a null assigned date.
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM Complaint WHERE compAssignedTo_empId = 0 AND compAssignedDate IS NULL AND compCloseBy_empID = 0"))
        ' The closed complaint keeps its assignee.
        Assert.Equal(1L, Sql("SELECT COUNT(*) FROM Complaint WHERE compAssignedTo_empId = ? AND compCloseBy_empID = 1", ll_EmpID))
        ' The open service is unassigned as well.
        Assert.Equal(0L, Sql("SELECT svrAssignedTo_empID FROM Service"))
    End Sub

    <Fact>
    Public Sub KeysTabsSearchBoxAndEmpIDButton()
        Dim lo_Form As frmEmployee = OpenEmployees()
        ' At the default edition the Notification tab is hidden.
        Assert.False(lo_Form.utcEmployee.VisibleTabs("Notification").Visible)
        lo_Form.utcEmployee.Tabs("Login").Selected = True
        Assert.True(lo_Form.txtLogin.Visible)
        ' The login tab's hot-track text is white.
        Assert.Equal(Color.White, lo_Form.utcEmployee.Tabs("Login").HotTrackAppearance.ForeColor)

        ' Ctrl+F opens the search box expanded to the height the Lite edition gave it, and drags it.
        Raise(lo_Form, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.F))
        Assert.True(lo_Form.uegbSearchBox.Visible And lo_Form.uegbSearchBox.Expanded)
        ' The expanded height is 125.
        Assert.Equal(125, lo_Form.uegbSearchBox.Height)
        Dim lo_At As Point = lo_Form.uegbSearchBox.Location
        Raise(lo_Form.uegbSearchBox, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0))
        Raise(lo_Form.uegbSearchBox, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 35, 12, 0))
        ' The drag moves the box by the mouse offset since the press: from (20,10) to (35,12) is
        ' (15,2).
        Assert.Equal(lo_At + New Size(15, 2), lo_Form.uegbSearchBox.Location)
        Raise(lo_Form.uegbSearchBox, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 20, 10, 0))
        ' Releasing the mouse leaves the box collapsed.
        Assert.False(lo_Form.uegbSearchBox.Expanded)
        Raise(lo_Form, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.F))
        ' A second Ctrl+F hides the box, so the key toggles it.
        Assert.False(lo_Form.uegbSearchBox.Visible)

        ' Ctrl+N starts a new employee and Ctrl+S saves it.
        Pick(lo_Form, "Administrator")
        ' Ctrl+N clears the fields even with the administrator picked, so the Ctrl+S that follows
        ' inserts instead of updating.
        Raise(lo_Form, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.N))
        Assert.Equal("", lo_Form.txtName.Text)
        lo_Form.txtName.Text = "Bob"
        ' The key is raised inside Answer because the save shows a message box that needs OK.
        Assert.Equal({"Employee Saved"}, Answer(Sub() Raise(lo_Form, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.S)), "OK"))

        ' A Debug build shows the developers' EmpID button.
        Assert.True(lo_Form.btnEmpID.Visible)
        ' Right after the Ctrl+S save of the new employee, the button reports ID 0.
        Assert.Equal({"Employee ID: 0"}, Answer(Sub() lo_Form.btnEmpID.PerformClick(), "OK"))

        ' Esc asks, and Yes closes the window.
        Answer(Sub() Raise(lo_Form, "OnKeyDown", New KeyEventArgs(Keys.Escape)), "Yes")
        ' Closing through Esc clears objfrmEmployee, so the next menu click builds a new window.
        Assert.Null(objfrmEmployee)
    End Sub

End Class
