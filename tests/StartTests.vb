''' <summary>The sign-in and the main window's menu.</summary>
Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub SignInRefusesWrongInputAndLetsTheEmployeeIn()
        ' An empty password is refused before any lookup.
        Assert.Equal({"Please enter Login Name and Password"}, SignIn("admin", ""))
        ' The password check is case-sensitive: "Admin" does not match "admin".
        Assert.Equal({"Invalid Login Name or Password"}, SignIn("admin", "Admin"))
        ' SignIn closed the fixture's main window, and a failed sign-in opens none.
        Assert.Null(ow_Main)
        Assert.Empty(SignIn("admin", "admin"))
        ' The seeded administrator has empID 1.
        Assert.Equal(1L, gl_EmpID)
        Assert.True(ow_Main.Visible)
    End Sub

    <Fact>
    Public Sub MenuOpensEachWindowOnceAndFollowsTheProfileRights()
        For Each ls_Key As String In {"mnuEmployee", "mnuDashboard", "mnuParameter", "mnuProfile", "mnuProduct", "mnuBrand"}
            MenuItem(ls_Key).PerformClick()
            MenuItem(ls_Key).PerformClick()
        Next
        ' Each window appears once, in the order first clicked, although every item was clicked
        ' twice.
        Assert.Equal({"frmEmployee", "frmDash_Org_Lite", "frmParameter", "frmProfileRights", "frmProduct", "frmBrand"}, ow_Main.MdiChildren.Select(Function(f) f.Name))
        ' The employee global refers to the MDI child itself.
        Assert.Same(objfrmEmployee, ow_Main.MdiChildren(0))

        ' Profile 3 holds rights on the dashboard and products only.
        clsDataStore.Access.InsertStatement("INSERT INTO Employee (empName, empLoginID, empPassword, profID) VALUES ('Clerk', 'clerk', 'pw', 3)")
        SignIn("clerk", "pw")
        Assert.Equal({False, True, False, False, True, False}, {"mnuEmployee", "mnuDashboard", "mnuParameter", "mnuProfile", "mnuProduct", "mnuBrand"}.Select(Function(k) MenuItem(k).Enabled))
        ' The quick add's Add buttons follow the menu, also while it is a modal dialog over the main window.
        Dim lo_Buttons As New List(Of Boolean)
        ' ShowDialog blocks, so the Action(Of Form) answer reads both buttons from Answer's timer
        ' and then closes the dialog to let the call return.
        Answer(Sub() Call New frmConProdQuickAdd With {.ContractProduct = New DataTable}.ShowDialog(),
               New Action(Of Form)(Sub(f)
                                       lo_Buttons.AddRange({CType(f, frmConProdQuickAdd).btnAddProduct.Enabled, CType(f, frmConProdQuickAdd).btnAddBrand.Enabled})
                                       f.Close()
                                   End Sub))
        ' The product button follows the enabled product menu and the brand button follows the
        ' disabled brand menu.
        Assert.Equal({True, False}, lo_Buttons)
    End Sub

End Class
