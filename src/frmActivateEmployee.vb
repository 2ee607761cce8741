' Lists inactive employees in a checked list and activates the checked ones after a user-count
' quota check and an activation key prompt. Load fills the list through wp_Fill, and three filter
' menu items rebind it to all, login-only or non-login-only inactive employees. Saving, by toolbar
' button or Ctrl+S, goes through wp_SaveValidation, which runs wf_IsValid, then wp_save, then
' closes the form. Both wf_IsValid and wp_save read each checked index as a row position in the
' DataTable bound to clbEmployee, so the list must stay bound directly to that table. An empty
' empLoginID marks a non-login employee.
Imports GalbetiaKey
Imports Infragistics.Win.UltraWinToolbars
Public Class frmActivateEmployee

    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        Try
            Call wp_SaveValidation()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker") : Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Shared by the Save button and the Ctrl+S shortcut. wp_save runs only when wf_IsValid returns
    ''' True. Any exception from the quota queries or the updates is shown in a message box, and the
    ''' form then stays open. Once wp_save returns, the form closes whether or not the key was
    ''' accepted.
    ''' </summary>
    Private Sub wp_SaveValidation()
        Try
            If wf_IsValid() Then
                Call wp_save()
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker") : Exit Sub
        End Try
    End Sub
    Private Sub wp_save()
        Dim _ValCount As Long
        Dim dt_tmp As DataTable
        Dim _UserActivationkey As String
        Dim _Count As Long
        Dim _Sql As String
        Dim _dr As DataRow
        dt_tmp = New DataTable

        dt_tmp = clbEmployee.DataSource

        'Check SAK
        _UserActivationkey = InputBox("Enter your User Activation Key", "User Activation Key")
        ' InputBox returns an empty string both on Cancel and on blank input, so either case ends
        ' in the "Please enter" message with no updates.
        If _UserActivationkey <> "" Then
            ' Updates run only after og_License.RevokeUserActivationKey returns True for the
            ' entered key; a False result leaves every employee unchanged. The key is checked once
            ' for the whole batch.
            If (og_License.RevokeUserActivationKey(_UserActivationkey)) = True Then
                ' One UPDATE per checked item. The checked index is valid as a row position in
                ' dt_tmp because the table itself is the DataSource and its order comes from the
                ' query's ORDER BY. An exception partway through stops the loop, and rows already
                ' updated stay active.
                For Each _Count In clbEmployee.CheckedIndices
                    _ValCount = dt_tmp.Rows(_Count)("empID")
                    _Sql = "UPDATE Employee set empIsActive = " & ClsValueParser.BooleanValue(True) & " WHERE empID =  " & _ValCount
                    clsDataStore.Access.UpdateStatement(_Sql)
                Next
                ' Disabling Save also blocks the Ctrl+S path, since the KeyDown handler checks
                ' tsbSave.Enabled.
                tsbSave.Enabled = False
                MsgBox("Selected employees activated successfully ", MsgBoxStyle.Information, "ComplaintTracker")
            Else

                MsgBox("Invalid User Activation Key" & vbCrLf & "Contact Galbetia for more details", MsgBoxStyle.Critical)
            End If

        Else
            MsgBox("Please enter valid User Activation Key and try again" & vbCrLf & "Contact Galbetia for more details", MsgBoxStyle.Critical)
        End If
    End Sub
    ''' <summary>
    ''' Counts already active login and non-login employees plus the checked ones of each kind. The
    ''' limits are og_License.NoOfUsers for login employees and twice that for non-login ones. A
    ''' message box explains any rejection.
    ''' </summary>
    Private Function wf_IsValid()
        Dim _ValCount As Long
        Dim dt_tmp As DataTable
        Dim _LogCount As Long
        Dim _NonLogCount As Long
        Dim _NonLogCount_Max As Long
        Dim _LogCountAvailable As Long
        Dim _NonLogCountAvailable As Long
        Dim _Count As Long
        Dim _EmployeeID_Ref As Long
        Dim _EmployeeID_Check As Object
        Dim _Sql As String
        Dim _Message As String
        Dim _dr As DataRow
        dt_tmp = New DataTable
        dt_tmp = clbEmployee.DataSource
        _LogCountAvailable = 0 : _NonLogCountAvailable = 0
        ' With nothing checked, the user is told to select and no database query runs.
        If clbEmployee.CheckedItems.Count = 0 Then
            MsgBox("Please select the employee to activate from the list.", MsgBoxStyle.Critical, "ComplaintTracker")
            Return False
        End If
        ' The quota checks run only when lg_LicenseType is not 1.
        If lg_LicenseType <> 1 Then
            'Get existing active users, both login and non-login
            _Sql = "SELECT COUNT(*) FROM Employee WHERE empIsActive= " & ClsValueParser.BooleanValue(True) & " and empLoginID <> '' "
            _LogCount = clsDataStore.Access.GetSingleValue(_Sql)
            _Sql = "SELECT COUNT(*) FROM Employee WHERE empIsActive= " & ClsValueParser.BooleanValue(True) & " and empLoginID = '' "
            _NonLogCount = clsDataStore.Access.GetSingleValue(_Sql)
            'Get allowed non login user
            _NonLogCount_Max = og_License.NoOfUsers * 2

            'Count the selected login and non-login users
            For Each _Count In clbEmployee.CheckedIndices
                _ValCount = dt_tmp.Rows(_Count)("empID")
                'Make sure it's a login user
                _Sql = "SELECT empLoginID FROM Employee WHERE empID = " & _ValCount
                _EmployeeID_Check = clsDataStore.Access.GetSingleValue(_Sql)
                If Not IsNothing(_EmployeeID_Check) Then
                    If _EmployeeID_Check <> "" Then
                        _LogCountAvailable = _LogCountAvailable + 1
                    Else
                        _NonLogCountAvailable = _NonLogCountAvailable + 1
                    End If
                End If
            Next
            ' Example: with NoOfUsers 5, four active login employees and two login employees
            ' checked, 4 + 2 = 6 > 5, so activation fails and the message reports 1 available. The
            ' "> 0" test stops an existing over-limit count from blocking a selection that has no
            ' login employees. The login limit is tested first, so a login failure hides any
            ' non-login overflow.
            If (_LogCount + _LogCountAvailable) > og_License.NoOfUsers And _LogCountAvailable > 0 Then
                _Message = "User activation failed!" & vbCrLf & vbCrLf
                _Message += "Login Users : " & _LogCount & "/" & og_License.NoOfUsers & vbCrLf
                _Message += "Non login Users : " & _NonLogCount & "/" & _NonLogCount_Max & vbCrLf & vbCrLf

                _Message += "Error:" & vbCrLf
                _Message += "You would exceed the maximum Login user limit." & vbCrLf
                ' When the limit is already reached or passed, 0 is reported instead of a zero or
                ' negative difference.
                If _LogCount >= og_License.NoOfUsers Then
                    _Message += "Available Login users is 0" & vbCrLf
                Else
                    _Message += "Available Login users is " & og_License.NoOfUsers - _LogCount & "." & vbCrLf
                    _Message += "Please select only " & og_License.NoOfUsers - _LogCount & " Login users and try again." & vbCrLf
                End If

                _Message += "To add more users, please purchase additional users." & vbCrLf
                _Message += "Contact your administrator or GALBETIA for further assistance."

                MsgBox(_Message, MsgBoxStyle.Critical, "ComplaintTracker")
                Return False
                'Do for non login users only
            ElseIf (_NonLogCount + _NonLogCountAvailable) > _NonLogCount_Max And _NonLogCountAvailable > 0 Then
                _Message = "User activation failed!" & vbCrLf & vbCrLf
                _Message += "Login Users : " & _LogCount & "/" & og_License.NoOfUsers & vbCrLf
                _Message += "Non login Users : " & _NonLogCount & "/" & _NonLogCount_Max & vbCrLf & vbCrLf

                _Message += "Error:" & vbCrLf
                _Message += "You would exceed the maximum Non-login user limit." & vbCrLf
                If _NonLogCount >= _NonLogCount_Max Then
                    _Message += "Available Non-login users is 0" & vbCrLf
                Else
                    _Message += "Available Non-login users is " & _NonLogCount_Max - _NonLogCount & "." & vbCrLf
                    _Message += "Please select only " & _NonLogCount_Max - _NonLogCount & " Non-login users and try again." & vbCrLf
                End If

                _Message += "To add more users, please purchase additional users." & vbCrLf
                _Message += "Contact your administrator or GALBETIA for further assistance."
                MsgBox(_Message, MsgBoxStyle.Critical, "ComplaintTracker")
                Return False
            Else
                ' Reached when neither tally pushes its total past its cap, including the case
                ' where the over-cap side has nothing checked.
                Return True
            End If
        Else
        End If
    End Function
    ''' <summary>
    ''' Called on load. It uses the same query as wp_AllUsers but does not change the cursor, and it
    ''' lists only inactive employees, sorted by name so row order matches list order.
    ''' </summary>
    Private Sub wp_Fill()
        Dim _Sql As String
        Dim dt As New DataTable
        Try

            _Sql = "SELECT empID,empName FROM Employee " & " WHERE  empIsActive = " & ClsValueParser.BooleanValue(False) & "" & " ORDER BY empName"
            clsDataStore.Access.FillStatement(_Sql, dt)
            clbEmployee.DataSource = dt
            clbEmployee.DisplayMember = "empName"
            clbEmployee.ValueMember = "empID"

            If clbEmployee.Items.Count > 0 Then
                ' Clears the highlight that binding leaves on the first item. Check marks are
                ' separate from selection and are not affected.
                clbEmployee.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker") : Exit Sub
        Finally
            _Sql = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Escape asks for confirmation before closing. The Case compares the whole KeyData against S
    ''' plus Control, so Ctrl+Shift+S or Ctrl+Alt+S does not save.
    ''' </summary>
    Private Sub frmActivateEmployee_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim i As Long
        Try


            If e.KeyValue = Windows.Forms.Keys.Escape Then
                i = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ComplaintTracker")
                If i = vbYes Then Call wp_Close()
            End If
            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.S Or Keys.Control
                        If tsbSave.Enabled = True And tsbSave.Visible = True Then Call wp_SaveValidation()
                        Exit Select
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

    End Sub
    ''' <summary>
    ''' The cursor is reset after the Try block, so an exception while filling still restores the
    ''' arrow. The filter label starts empty even though the list shows all inactive employees.
    ''' </summary>
    Private Sub frmActivateEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Cursor = Cursors.WaitCursor

        Try

            Me.Icon = My.Resources.CT_logo_2024
            Call wp_Fill()
            lblFilteredBy.Text = ""

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Try
            Call wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The renderer is set after InitializeComponent, because tsCancelDC is created there.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        tsCancelDC.Renderer = New ClsToolbarRenderer()


    End Sub

    ''' <summary>
    ''' The caption is reset when the form is minimized or normal. When it is maximized, only
    ''' ShowIcon is set.
    ''' </summary>
    Private Sub frmActivateEmployee_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.Cursor = Cursors.WaitCursor
        Try

            If Me.WindowState = FormWindowState.Minimized Or Me.WindowState = FormWindowState.Normal Then
                Me.Text = "Activate Employee"
            Else
                Me.ShowIcon = True

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Rebinding replaces the list's DataSource, so later saves read checked indices against this
    ''' new table.
    ''' </summary>
    Private Sub wp_AllUsers()
        Me.Cursor = Cursors.WaitCursor
        Dim _Sql As String
        Dim dt As New DataTable
        Try
            _Sql = "SELECT empID,empName FROM Employee " & " WHERE  empIsActive = " & ClsValueParser.BooleanValue(False) & "" & " ORDER BY empName"
            clsDataStore.Access.FillStatement(_Sql, dt)
            clbEmployee.DataSource = dt
            clbEmployee.DisplayMember = "empName"
            clbEmployee.ValueMember = "empID"

            If clbEmployee.Items.Count > 0 Then
                clbEmployee.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        Finally
            _Sql = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_LoginUsers()
        Me.Cursor = Cursors.WaitCursor
        Dim _Sql As String
        Dim dt As New DataTable
        Try
            ' Only inactive employees with a non-empty login ID; the sort keeps row order equal to
            ' list order.
            _Sql = "SELECT empID, empName FROM Employee " & "WHERE empIsActive = " & ClsValueParser.BooleanValue(False) & " and empLoginID <> '' " & " ORDER BY empName"
            clsDataStore.Access.FillStatement(_Sql, dt)
            clbEmployee.DataSource = dt
            clbEmployee.DisplayMember = "empName"
            clbEmployee.ValueMember = "empID"

            If clbEmployee.Items.Count > 0 Then
                clbEmployee.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        Finally
            _Sql = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_NonLoginUsers()
        Me.Cursor = Cursors.WaitCursor
        Dim _Sql As String
        Dim dt As New DataTable
        Try
            ' Only inactive employees whose login ID is exactly empty.
            _Sql = "SELECT empID, empName FROM Employee " & " WHERE  empIsActive = " & ClsValueParser.BooleanValue(False) & " and empLoginID = '' " & " ORDER BY empName"
            clsDataStore.Access.FillStatement(_Sql, dt)
            clbEmployee.DataSource = dt
            clbEmployee.DisplayMember = "empName"
            clbEmployee.ValueMember = "empID"

            If clbEmployee.Items.Count > 0 Then
                clbEmployee.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        Finally
            _Sql = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The list is rebound before the label is set, so if rebinding fails inside wp_AllUsers, the
    ''' label keeps its previous text.
    ''' </summary>
    Private Sub AllUsersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllUsersToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_AllUsers()
            lblFilteredBy.Text = "Filtered By: All Users"
            lblFilteredBy.ForeColor = Color.Blue
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Rebinds to inactive login employees, then labels the filter in blue.
    ''' </summary>
    Private Sub LoginUsersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginUsersToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_LoginUsers()
            lblFilteredBy.Text = "Filtered By: Login Users"
            lblFilteredBy.ForeColor = Color.Blue
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Rebinds to inactive non-login employees, then labels the filter in blue.
    ''' </summary>
    Private Sub NonLoginUsersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NonLoginUsersToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_NonLoginUsers()
            lblFilteredBy.Text = "Filtered By: Non-Login Users"
            lblFilteredBy.ForeColor = Color.Blue
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
End Class
