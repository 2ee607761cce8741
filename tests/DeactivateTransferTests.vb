''' <summary>Deactivating an employee and moving their open work to another.</summary>
Public Class DeactivateTransferTests
    Inherits ProgramTest

    <Fact>
    Public Sub MovesOnlyOpenWorkToThePickedEmployeeAndDeactivates()
        Dim ll_Ann As Long = clsDataStore.Access.InsertStatement("INSERT INTO Employee (empName) VALUES ('Ann')")
        ' For each table Ann gets one open item (closed-by 0) and one closed item (closed-by 1),
        ' so the transfer can be checked as moving only the open one.
        clsDataStore.Access.UpdateStatement("INSERT INTO Complaint (compAssignedTo_empId, compCloseBy_empID) VALUES (?, 0), (?, 1)", ll_Ann, ll_Ann)
        clsDataStore.Access.UpdateStatement("INSERT INTO Service (svrAssignedTo_empID, svrClosedBy_empID) VALUES (?, 0), (?, 1)", ll_Ann, ll_Ann)
        lg_Edition = 4
        lg_LicenseType = 2
        MenuItem("mnuEmployee").PerformClick()
        Dim lo_Employees As frmEmployee = objfrmEmployee
        Dim lo_Row As DataGridViewRow = lo_Employees.grdEmployee.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "Ann")
        lo_Employees.grdEmployee.CurrentCell = lo_Row.Cells(1)
        ' Setting CurrentCell does not raise CellClick, so the click that makes Ann the chosen
        ' employee is raised by hand.
        Raise(lo_Employees.grdEmployee, "OnCellClick", New DataGridViewCellEventArgs(1, lo_Row.Index))

        Dim lo_Seen As New List(Of String)
        Dim lo_Said As List(Of String) = Answer(Sub() lo_Employees.tsmiDeactivateUsersTransferData.PerformClick(),
            New Action(Of Form)(Sub(f)
                                    Dim lo_Form As FrmDeactivateEmployee = CType(f, FrmDeactivateEmployee)
                                    lo_Seen.Add(lo_Form.lblEmployeeName.Text)
                                    ' With nobody picked, the error provider says so and nothing changes.
                                    lo_Form.btnOk.PerformClick()
                                    lo_Seen.Add(lo_Form.errProvider.GetError(lo_Form.cboEmployee))
                                    ' Before a valid pick Ann is still active, which is why "True"
                                    ' is expected.
                                    lo_Seen.Add(CStr(Sql("SELECT empIsActive FROM Employee WHERE empID = ?", ll_Ann)))
                                    lo_Form.cboEmployee.SelectedIndex = 0
                                    lo_Seen.Add(lo_Form.cboEmployee.Text)
                                    lo_Form.btnOk.PerformClick()
                                End Sub), "OK")
        Assert.Equal({"Ann", "Please select the employee to transfer the data to", "True", "Administrator"}, lo_Seen)
        Assert.StartsWith("Selected Employee Deactivated", lo_Said.Single())
        Assert.Null(ObjectForm.objfrmDeactivateEmployee)
        Assert.Equal(False, Sql("SELECT empIsActive FROM Employee WHERE empID = ?", ll_Ann))
        Assert.DoesNotContain(lo_Employees.grdEmployee.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells(1).Value) = "Ann")
        ' The open complaint moves to employee 1, the Administrator picked at index 0, and the
        ' closed one stays with Ann; the services below follow the same rule.
        Assert.Equal({1L, ll_Ann}, {Sql("SELECT compAssignedTo_empId FROM Complaint WHERE compCloseBy_empID = 0"), Sql("SELECT compAssignedTo_empId FROM Complaint WHERE compCloseBy_empID = 1")})
        Assert.Equal({1L, ll_Ann}, {Sql("SELECT svrAssignedTo_empID FROM Service WHERE svrClosedBy_empID = 0"), Sql("SELECT svrAssignedTo_empID FROM Service WHERE svrClosedBy_empID = 1")})
    End Sub

End Class
