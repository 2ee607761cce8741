''' <summary>The windows that the employee window and the quick add open, and where their additions show.</summary>
Public Class WindowsTests
    Inherits ProgramTest

    Private Function Texts(ByVal ao_Combo As ComboBox, ByVal as_Member As String) As String()
        ' The column is read by name from each row in the combo.
        Return ao_Combo.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r(as_Member))).ToArray()
    End Function

    Private Function Saved(ByVal ao_Button As ToolStripButton) As String
        ' Single also asserts that exactly one message was shown.
        Return Answer(Sub() ao_Button.PerformClick(), "OK").Single()
    End Function

    <Fact>
    Public Sub ParameterWindowOpensOnDesignationsAndAddsAValue()
        MenuItem("mnuEmployee").PerformClick()
        ' Raising OnClick runs the handler directly; PerformClick does nothing on a button that
        ' cannot be selected.
        Raise(objfrmEmployee.btnAddempDesignationCombo, "OnClick", EventArgs.Empty)
        Dim lo_Form As frmParameter = ObjectForm.ObjFrmParameter
        ' Opened from the designation button, the parameter window starts on the Designation type.
        Assert.Equal("Designation", lo_Form.cboParaType.Text)
        lo_Form.txtName.Text = "Technician"
        Assert.Equal("Parameter Saved", Saved(lo_Form.btnSave))
        ' The new value joins the two seeded ones, sorted by name.
        Assert.Equal({"Engineer", "Supervisor", "Technician"}, lo_Form.grdValues.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
        Raise(objfrmEmployee.btnAddempDesignationCombo, "OnClick", EventArgs.Empty)
        ' A second click reuses the open parameter window.
        Assert.Same(lo_Form, ObjectForm.ObjFrmParameter)
    End Sub

    <Fact>
    Public Sub ProfileRightsWindowMakesAndChangesProfilesThatRightsAndTheEmployeeWindowRead()
        lg_Edition = 4
        MenuItem("mnuEmployee").PerformClick()
        objfrmEmployee.utcEmployee.Tabs("Login").Selected = True
        objfrmEmployee.btnAddProfile.PerformClick()
        Dim lo_Form As frmProfileRights = ObjectForm.ObjFrmProfileRights
        lo_Form.txtName.Text = "Support"
        ' Row 0 is the employee module: Edit only.
        lo_Form.grdRights.Rows(0).Cells("Edit").Value = True
        Assert.Equal("Profile Saved", Saved(lo_Form.btnSave))
        ' The employee window shows the new profile only after a refresh, sorted by name.
        objfrmEmployee.btnProfileRefresh.PerformClick()
        Assert.Equal({"Administrator", "Manager", "Support", "User"}, Texts(objfrmEmployee.cboProfile, "profName"))

        ' Profile 3 (User) gets the right to add employees.
        Dim lo_Row As DataGridViewRow = lo_Form.grdProfile.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "User")
        ' Clicking the User row loads that profile's rights into the grid, so the next change goes
        ' to User.
        Raise(lo_Form.grdProfile, "OnCellClick", New DataGridViewCellEventArgs(1, lo_Row.Index))
        lo_Form.grdRights.Rows(0).Cells("Add").Value = True
        Saved(lo_Form.btnSave)

        ' The first employee gets the new profile's ID, read back by name; the second gets profile
        ' 3.
        clsDataStore.Access.UpdateStatement("INSERT INTO Employee (empName, profID) VALUES ('Sue', ?), ('Udo', 3)", Sql("SELECT profID FROM Profile WHERE profName = 'Support'"))
        Dim lo_Rights As New List(Of Boolean)
        For Each ls_Name As String In {"Sue", "Udo"}
            ' Setting gl_EmpID directly makes gf_GetModuleRights read that employee's profile
            ' without signing in.
            gl_EmpID = CLng(Sql("SELECT empID FROM Employee WHERE empName = ?", ls_Name))
            Dim lo_Module As BasCommon.ModuleRights = gf_GetModuleRights(eModules.Master_Employee)
            lo_Rights.AddRange({lo_Module.CanAdd, lo_Module.CanEdit, lo_Module.CanDelete})
        Next
        ' The new profile gives Edit only; User gives Add only.
        Assert.Equal({False, True, False, True, False, False}, lo_Rights)
    End Sub

    <Fact>
    Public Sub ProductAndBrandWindowsAddWhatTheQuickAddsRefreshOffers()
        Dim lo_QuickAdd As New frmConProdQuickAdd With {.ContractProduct = New DataTable}
        lo_QuickAdd.Show()
        ' Opening the product window warns first and then closes the quick add.
        Assert.Equal({"This will close the current form?"}, Answer(Sub() lo_QuickAdd.btnAddProduct.PerformClick(), "OK"))
        Assert.True(lo_QuickAdd.IsDisposed)
        objfrmProduct.txtName.Text = "Scanner"
        ' A product needs a type, so the first one is chosen.
        objfrmProduct.cboType.SelectedIndex = 0
        Assert.Equal("Product Saved", Saved(objfrmProduct.btnSave))

        lo_QuickAdd = New frmConProdQuickAdd With {.ContractProduct = New DataTable}
        lo_QuickAdd.Show()
        ' The brand button closes the quick add in the same way.
        Answer(Sub() lo_QuickAdd.btnAddBrand.PerformClick(), "OK")
        objfrmBrand.txtName.Text = "Zenith"
        Assert.Equal("Brand Saved", Saved(objfrmBrand.btnSave))

        lo_QuickAdd = New frmConProdQuickAdd With {.ContractProduct = New DataTable}
        lo_QuickAdd.Show()
        ' Refreshing reloads both lists from the database, so the new product and brand appear in
        ' name order.
        lo_QuickAdd.btnRefreshProduct.PerformClick()
        lo_QuickAdd.btnRefreshBrand.PerformClick()
        Assert.Equal({"Laser Printer", "Scanner"}, Texts(lo_QuickAdd.cboProduct, "prodName"))
        Assert.Equal({"Acme", "Zenith"}, Texts(lo_QuickAdd.cboBrand, "bndName"))
    End Sub

End Class
