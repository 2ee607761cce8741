' Shows a dashboard of complaint figures: counts of complaints raised and closed in the current
' month, the total still open, and a grid of open assigned complaints per employee. On load the
' grid is styled once, then wp_Fill runs four fill routines in turn, each building a SQL
' statement, running it through clsDataStore.Access and writing the result into a label or the
' grid. The refresh picture reruns only wp_Fill, because the grid styling stays in place. Each
' fill routine catches its own exceptions and shows a message box, so one failing query does not
' stop the later ones.
Option Explicit On

Imports System.Windows.Forms

Public Class frmDash_Org_Lite


#Region " data members "

#End Region

#Region " event overrides "

#End Region

#Region " utility functions "

	''' <summary>
	''' Because every callee has its own Try/Catch, this outer handler only sees errors raised
	''' outside those routines, and the four calls always run in this order.
	''' </summary>
	Private Sub wp_Fill()
		Me.Cursor = Cursors.WaitCursor
		Try
			wp_Fill_NewComplaint()
			wp_Fill_OpenComplaint()
			wp_Fill_CloseComplaint()
			wp_Fill_GridPerformance()
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub


	Private Sub wp_Fill_NewComplaint()
		Me.Cursor = Cursors.WaitCursor
		Try

			Dim NewValue As Long
			'Month

			Dim objQuery As New ClsConditionBuilder
			Dim dtFromDate As DateTime
			Dim dtToDate As DateTime
			Dim strQuery As String

			' dtFromDate and dtToDate are handed over empty and then used as the Between range, so
			' this call is what supplies the bounds of the current month.
			Call clsApp.DatePeriod.Current.Month(dtFromDate, dtToDate)
			strQuery = "SELECT COUNT(compID) " & _
						   "FROM Complaint "

			objQuery.BaseQuery = strQuery

			' Restricts the count to complaints whose compDate falls between the two month bounds;
			' GetQuery then joins this condition onto BaseQuery.
			objQuery.Add("compDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtFromDate, dtToDate, True)

			strQuery = objQuery.GetQuery()


			' COUNT returns a number even when no rows match, so an empty month gives 0 rather
			' than a null that the Long could not take.
			NewValue = clsDataStore.Access.GetSingleValue(strQuery)
			objQuery = Nothing

			' With Option Strict not set, the Long is converted to text implicitly for the label.
			lblNewComplaints.Text = NewValue

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub

	Private Sub wp_Fill_OpenComplaint()
		Me.Cursor = Cursors.WaitCursor
		Try

			Dim ActiveValue As Long

			Dim objQuery As New ClsConditionBuilder
			Dim strQuery As String

			' No date filter is added here, so this is the count of every complaint without a
			' close date, whatever month it was raised in.
			strQuery = "SELECT COUNT(compID) " & _
						"FROM Complaint WHERE compCloseDate IS NULL "

			objQuery.BaseQuery = strQuery


			strQuery = objQuery.GetQuery()


			ActiveValue = clsDataStore.Access.GetSingleValue(strQuery)
			objQuery = Nothing


			lblOpenComplaints.Text = ActiveValue

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub

	Private Sub wp_Fill_CloseComplaint()
		Me.Cursor = Cursors.WaitCursor
		Try

			Dim CloseValue As Long
			'Month

			Dim objQuery As New ClsConditionBuilder
			Dim dtFromDate As DateTime
			Dim dtToDate As DateTime
			Dim strQuery As String

			Call clsApp.DatePeriod.Current.Month(dtFromDate, dtToDate)
			strQuery = "SELECT COUNT(compID) " & _
						   "FROM Complaint "

			objQuery.BaseQuery = strQuery

			' Filters on compCloseDate rather than compDate, so a complaint raised last month but
			' closed this month is counted here and not in the new count.
			objQuery.Add("compCloseDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtFromDate, dtToDate, True)

			strQuery = objQuery.GetQuery()


			CloseValue = clsDataStore.Access.GetSingleValue(strQuery)
			objQuery = Nothing

			lblCloseComplaints.Text = CloseValue

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub

	Private Sub wp_Fill_GridPerformance()
		Me.Cursor = Cursors.WaitCursor
		Dim strQuery As String
		Try

            ' The LEFT JOIN keeps complaints whose assignee has no Employee row, and they all
            ' group under one empty name. Rows come out busiest first: if A holds 3 open assigned
            ' complaints and B holds 1, A's row is listed first with 3.
            strQuery = " SELECT " & ClsFieldParser.FieldIsNull("emp.empName", "") & " as [Employee], Count(com.compID) AS [Nos] " & _
                            " FROM Complaint com LEFT JOIN Employee emp ON emp.empID=com.compAssignedTo_empId " & _
                            " WHERE com.compCloseDate IS NULL AND com.compAssignedDate IS NOT NULL " & _
                            " group by empName ORDER BY COUNT(com.compID) DESC"
			grdEmpPendingComplaints.DataSource = clsDataStore.Access.FillStatement(strQuery)

			' Columns are addressed by position, so this relies on the SELECT listing Employee
			' first and Nos second; it also has to run after DataSource is set, because the band's
			' columns come from the bound data.
			grdEmpPendingComplaints.DisplayLayout.Bands(0).Columns(0).Width = 500
			grdEmpPendingComplaints.DisplayLayout.Bands(0).Columns(1).Width = 80

			'change font
			grdEmpPendingComplaints.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.SizeInPoints = 11
			grdEmpPendingComplaints.DisplayLayout.Bands(0).Columns(1).CellAppearance.FontData.SizeInPoints = 11

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub

	''' <summary>
	''' Applied once from Load before any data is bound. Selection is turned off, and the active,
	''' hot-track and border colours all match the background, so clicking or hovering leaves the
	''' rows looking unchanged.
	''' </summary>
	Private Sub wp_FormatGrid()
		Try


			With grdEmpPendingComplaints.DisplayLayout

				.Override.DefaultRowHeight = 30
				.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
				.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
				.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
				.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
				.GroupByBox.Hidden = True
				.Appearance.BackColor = Color.FromArgb(251, 251, 250)
				.Appearance.BackColor2 = Color.FromArgb(251, 251, 250)

				.Appearance.ForeColor = Color.Black
				.Override.RowAppearance.BackColor = Color.FromArgb(251, 251, 250)
				.Override.ActiveRowAppearance.BackColor = Color.FromArgb(251, 251, 250)
				.CellHottrackInvalidationStyle = Infragistics.Win.UltraWinGrid.CellHottrackInvalidationStyle.Never
				.Bands(0).GroupHeadersVisible = False
				.Override.ActiveCellAppearance.BackColor = Color.FromArgb(251, 251, 250)
				.Override.ActiveCellAppearance.ForeColor = Color.Black
				.Override.CellAppearance.BorderColor = Color.White
				.Override.RowAppearance.BorderColor = Color.FromArgb(251, 251, 250)
				.Override.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.Character
				.Override.CellAppearance.BorderColor = Color.FromArgb(251, 251, 250)
				.Override.FixedRowAppearance.BorderColor = Color.FromArgb(251, 251, 250)
				.Override.FixedCellAppearance.BorderColor = Color.FromArgb(251, 251, 250)
				.Override.FixedRowCellAppearance.BorderColor = Color.FromArgb(251, 251, 250)

				.Bands(0).Override.HeaderAppearance.BackColor = Color.FromArgb(251, 251, 250)
				.Bands(0).Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
				.Bands(0).Override.HeaderAppearance.ForeColor = Color.FromArgb(89, 89, 89)
				.Bands(0).Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
				.Bands(0).Override.HeaderAppearance.FontData.SizeInPoints = 11
				.Bands(0).Override.HeaderAppearance.BorderColor = Color.FromArgb(251, 251, 250)

				.Bands(0).Override.HotTrackCellAppearance.BackColor = Color.FromArgb(251, 251, 250)
				.Bands(0).Override.HotTrackRowCellAppearance.BackColor = Color.FromArgb(251, 251, 250)

			End With
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub

	Private Sub wp_Close()
		Try
			Me.Close()
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
	End Sub


#End Region

	''' <summary>
	''' Resets the title on every client size change, including the one caused by maximising the
	''' window in Load.
	''' </summary>
	Private Sub frmDash_Org_Lite_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
		Me.Cursor = Cursors.WaitCursor
		Try
			gp_SetFormTitle(Me, "Organization Dashboard")
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub

	Private Sub frmDash_Org_Lite_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Me.Cursor = Cursors.WaitCursor
		Try
			' Clears the module-level reference to this form so it no longer points at the
			' instance being closed.
			go_frmDash_Org_Lite = Nothing
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub

	Private Sub frmDash_Org_Lite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		Try
			' Only Escape is handled, and the form closes only after the user answers Yes to the
			' prompt.
			If e.KeyValue = Keys.Escape Then
				Dim intResponse As Long
				intResponse = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "ComplaintTracker")
				If intResponse = MsgBoxResult.Yes Then
					wp_Close()
				End If
			End If

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")

		End Try
	End Sub

	Private Sub frmDash_Org_Lite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Me.Cursor = Cursors.WaitCursor
		Try
			' Blanks the title and labels first, so if a fill routine fails its label is left
			' empty instead of showing design-time text.
			Me.Text = ""
			Me.lblCurrMonth.Focus()
			Me.lblCurrMonth.Text = ""
			Me.lblNewComplaints.Text = ""
			Me.lblOpenComplaints.Text = ""
			Me.lblCloseComplaints.Text = ""


			' Shows the current month as a three-letter month abbreviation followed by the
			' four-digit year.
			Me.lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")

			' Formatting runs before filling so the layout settings are already in place when the
			' grid's data source is set.
			wp_FormatGrid()
			wp_Fill()

			Me.WindowState = FormWindowState.Maximized

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub

	Private Sub btnDashExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDashExit.Click
		Try
			wp_Close()
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
	End Sub

	''' <summary>
	''' Refresh reruns the queries only; the grid layout from wp_FormatGrid carries over to the
	''' newly bound data.
	''' </summary>
	Private Sub picRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRefresh.Click
		Me.Cursor = Cursors.WaitCursor
		Try
			wp_Fill()
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub

	Private Sub btnDashExit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDashExit.MouseHover
		Me.Cursor = Cursors.WaitCursor
		Try
			btnDashExit.ForeColor = Color.Firebrick
			btnDashExit.BackColor = Color.FromArgb(242, 242, 239)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub

	''' <summary>
	''' Only the text colour is restored here; the background colour set on hover is left as it is.
	''' </summary>
	Private Sub btnDashExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDashExit.MouseLeave
		Me.Cursor = Cursors.WaitCursor
		Try
			btnDashExit.ForeColor = Color.FromArgb(127, 127, 127)
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
		End Try
		Me.Cursor = Cursors.Arrow
	End Sub


End Class
