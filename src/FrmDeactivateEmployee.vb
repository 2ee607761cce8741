''' <summary>
''' Deactivates an employee and moves the open complaints and service calls assigned to them to
''' another active employee, in one transaction.
''' </summary>
Public Class FrmDeactivateEmployee

    Public Property EmployeeID As Long
    Public Property EmployeeName As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    ''' <summary>
    ''' Fills the transfer list with every active employee other than the one being deactivated, so
    ''' open work cannot be moved to that employee or to an inactive one. EmployeeID and
    ''' EmployeeName must be set before the window loads.
    ''' </summary>
    Private Sub FrmDeactivateEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.CT_logo_2024
            lblEmployeeName.Text = EmployeeName
            cboEmployee.DisplayMember = "empName"
            cboEmployee.ValueMember = "empID"
            cboEmployee.DataSource = clsDataStore.Access.FillStatement("SELECT empID, empName FROM Employee WHERE empIsActive = ? AND empID <> ? ORDER BY empName", _
                ClsValueParser.BooleanValue(True), EmployeeID)
            ' Clearing the selection leaves SelectedValue as Nothing, so btnOk refuses to go on
            ' until the user picks an employee explicitly.
            cboEmployee.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The transaction object is made before the Try so that the Catch can roll it back. When no
    ''' employee is chosen nothing begins, and RollbackTransaction then does nothing.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim lo_Transfer As New clsDataStore.Access.Transaction
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(cboEmployee.SelectedValue) Then
                errProvider.SetError(cboEmployee, "Please select the employee to transfer the data to")
            Else
                errProvider.SetError(cboEmployee, "")
                ' Only open work (closed-by employee 0) moves; closed work keeps its assignee.
                lo_Transfer.BeginTransaction()
                lo_Transfer.UpdateStatement("UPDATE Complaint SET compAssignedTo_empId = ? WHERE compAssignedTo_empId = ? AND compCloseBy_empID = 0", cboEmployee.SelectedValue, EmployeeID)
                lo_Transfer.UpdateStatement("UPDATE Service SET svrAssignedTo_empID = ? WHERE svrAssignedTo_empID = ? AND svrClosedBy_empID = 0", cboEmployee.SelectedValue, EmployeeID)
                ' Deactivation runs in the same transaction as both transfers, so a failure in any
                ' of the three statements leaves the assignments and the active flag as they were.
                lo_Transfer.UpdateStatement("UPDATE Employee SET empIsActive = ? WHERE empID = ?", ClsValueParser.BooleanValue(False), EmployeeID)
                lo_Transfer.CommitTransaction()
                ' Refreshes the employee list when that window is open, so that it shows the new
                ' active state.
                If ObjectForm.objfrmEmployee IsNot Nothing Then ObjectForm.objfrmEmployee.wp_fillgrdEmployee()
                MsgBox("Selected Employee Deactivated" & vbCrLf & "Open complaints and service calls transferred to " & cboEmployee.Text, MsgBoxStyle.Information, "ComplaintTracker")
                Me.Close()
            End If
        Catch ex As Exception
            lo_Transfer.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub FrmDeactivateEmployee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.Escape AndAlso MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ComplaintTracker") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clearing the ObjectForm entry lets the next request open a fresh instance of this window.
    ''' </summary>
    Private Sub FrmDeactivateEmployee_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ObjectForm.objfrmDeactivateEmployee = Nothing
    End Sub

End Class
