''' <summary>The organisation dashboard's counts and pending complaints per employee.</summary>
Public Class DashboardTests
    Inherits ProgramTest

    ''' <summary>
    ''' al_AssignedTo of 0 means unassigned, so the assigned date is stored as null; otherwise it
    ''' equals the complaint date, written as text in the same format.
    ''' </summary>
    Private Sub AddComplaint(ByVal adt_Date As DateTime, ByVal ao_Closed As Object, Optional ByVal al_AssignedTo As Long = 0)
        clsDataStore.Access.UpdateStatement("INSERT INTO Complaint (compDate, compCloseDate, compAssignedTo_empId, compAssignedDate) VALUES (?, ?, ?, ?)",
            Format(adt_Date, "yyyy-MM-dd HH:mm:ss"), ao_Closed, al_AssignedTo, If(al_AssignedTo = 0, Nothing, Format(adt_Date, "yyyy-MM-dd HH:mm:ss")))
    End Sub

    <Fact>
    Public Sub CountsThisMonthsNewOpenAndClosedComplaintsAndRefreshes()
        ' 9 a.m. on the 1st keeps AddDays(1) inside this month in every month.
        Dim ldt_ThisMonth As New DateTime(Today.Year, Today.Month, 1, 9, 0, 0)
        Dim ll_Ann As Long = clsDataStore.Access.InsertStatement("INSERT INTO Employee (empName) VALUES ('Ann')")
        AddComplaint(ldt_ThisMonth, Nothing, 1)
        AddComplaint(ldt_ThisMonth.AddDays(1), Nothing, ll_Ann)
        AddComplaint(ldt_ThisMonth.AddDays(1), Nothing, ll_Ann)
        AddComplaint(ldt_ThisMonth.AddMonths(-1), Format(ldt_ThisMonth, "yyyy-MM-dd HH:mm:ss"), 1)
        AddComplaint(ldt_ThisMonth.AddMonths(-2), Format(ldt_ThisMonth.AddMonths(-1), "yyyy-MM-dd HH:mm:ss"))

        MenuItem("mnuDashboard").PerformClick()
        Dim lo_Dash As frmDash_Org_Lite = go_frmDash_Org_Lite
        ' New is 3 (three complaints dated this month), open is 3 (the same three have no close
        ' date) and closed is 1 (only the one closed on the 1st of this month; the other was
        ' closed last month).
        Assert.Equal({"3", "3", "1"}, {lo_Dash.lblNewComplaints.Text, lo_Dash.lblOpenComplaints.Text, lo_Dash.lblCloseComplaints.Text})
        Dim lo_Grid As Infragistics.Win.UltraWinGrid.UltraGrid = lo_Dash.grdEmpPendingComplaints
        ' Only open, assigned work is listed: Ann's two, then employee 1's one; the unassigned
        ' complaint is left out.
        Assert.Equal({"Ann 2", "Administrator 1"}, lo_Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value & " " & r.Cells(1).Value))
        Assert.Equal({500, 80}, {lo_Grid.Columns(0).Width, lo_Grid.Columns(1).Width})
        Assert.Equal(11.0F, lo_Grid.Columns(1).DefaultCellStyle.Font.SizeInPoints)

        AddComplaint(ldt_ThisMonth, Nothing)
        Raise(lo_Dash.picRefresh, "OnClick", EventArgs.Empty)
        ' The added unassigned open complaint dated this month raises both new and open from 3 to
        ' 4.
        Assert.Equal({"4", "4"}, {lo_Dash.lblNewComplaints.Text, lo_Dash.lblOpenComplaints.Text})

        lo_Dash.btnDashExit.PerformClick()
        Assert.Null(go_frmDash_Org_Lite)
    End Sub

End Class
