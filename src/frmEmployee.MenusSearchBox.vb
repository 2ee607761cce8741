' Handles the employee form's toolbar menu commands, a floating search panel, the search-criteria
' combos, enabling of the login fields and tab highlighting. Nearly every handler follows one
' pattern: show a wait cursor, do the work inside Try, report any exception in a message box
' titled ComplaintTracker, then restore the arrow cursor. btnShowSearch toggles the search panel,
' MouseDown records a grab point in ptSearchBox, and MouseMove reads that point, so a drag works
' only after a left-button press on the panel. Choosing a criterion in cboSearchCombo enables
' cboSearchValue and reloads its list from the database. The transfer-data menu item needs
' wl_EmpID to be nonzero before it opens its dialog.
Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

    Dim wo_ModuleRights As New BasCommon.ModuleRights
    ''' <summary>
    ''' Grab point for dragging the search panel, in the panel's own coordinates;
    ''' uegbSearchBox_MouseDown writes it and uegbSearchBox_MouseMove reads it.
    ''' </summary>
    Private ptSearchBox As New Point
    Dim wb_Reload_ShowCustomer As Boolean = False
    Dim wb_Reload_ShowContract As Boolean = False


    Sub New()
        InitializeComponent()
        ' The renderer is assigned after InitializeComponent because TlStrip is created there;
        ' before that call the field is still Nothing.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub


    Private Sub frmEmployee_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub


    Private Sub tsmiActivateUsers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiActivateUsers.Click
        ' The cursor is reset after the Try block rather than in a Finally, but because Catch
        ' handles every Exception, the reset line still runs when wp_Active throws.
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Active()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiDeactivateUsers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiDeactivateUsers.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Deactivate()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wp_ShowSearch sets and resets the cursor itself as well, so the cursor is already
            ' the arrow when control returns here.
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_ShowSearch()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Toggles the panel. On show it is expanded and placed 600 pixels left of the
            ' toolbar's right edge and 10 below its top. For example, a toolbar with Right = 1000
            ' and Top = 0 puts the panel at (400, 10). Any earlier drag position is therefore
            ' discarded each time the panel is shown.
            If Not uegbSearchBox.Visible Then
                uegbSearchBox.Visible = True
                uegbSearchBox.Expanded = True
                uegbSearchBox.Location = New Point(Me.TlStrip.Right - 600, TlStrip.Top + 10)
                txtSearchName.Focus()
            Else
                ' Focus moves to txtName before the panel is hidden, so focus does not stay on a
                ' control inside a panel that is about to become invisible.
                txtName.Focus()
                uegbSearchBox.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'Search Panel Relocation Purpose
    Private Sub uegbSearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbSearchBox.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only a left-button press records a grab point, and MouseMove also acts only while
            ' the left button is held, so other buttons never move the panel.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ptSearchBox = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub uegbSearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbSearchBox.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The box moves by the mouse's offset from the grab point, so that point stays
                ' under the cursor. For example, grabbed at (20,10) with the mouse now at (25,14),
                ' the box moves by (5,4). ptSearchBox is not updated here because e.Location is
                ' measured from the box, which has already moved with it.
                uegbSearchBox.Location = uegbSearchBox.Location + (e.Location - ptSearchBox)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiDeactivateUsersTransferData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiDeactivateUsersTransferData.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' A wl_EmpID of 0 is treated as no employee selected. The user gets a message box, and
            ' the error provider flags the grid until it is cleared elsewhere.
            If wl_EmpID = 0 Then
                MsgBox("Please Select the Employee to Deactivate user(Transfer Data)", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ComplaintTracker")
                errProvider.SetError(Me.grdEmployee, "Please Select Employee to Deactivate user(Transfer Data)")
            Else
                ' A new dialog instance is created on every click and kept in
                ' ObjectForm.objfrmDeactivateEmployee. It receives the ID and the name currently
                ' in txtName, and ShowDialog blocks this handler until it closes.
                ObjectForm.objfrmDeactivateEmployee = New FrmDeactivateEmployee
                ObjectForm.objfrmDeactivateEmployee.EmployeeID = wl_EmpID
                ObjectForm.objfrmDeactivateEmployee.EmployeeName = txtName.Text
                ObjectForm.objfrmDeactivateEmployee.ShowDialog()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            ' When the selected value is 0, the value box is disabled, greyed and emptied, so no
            ' earlier search text remains in a field the user can no longer edit. Any other value
            ' enables it with a white background.
            Select Case cboSearchText.SelectedValue
                Case 0
                    txtSearchValue.Enabled = False
                    txtSearchValue.BackColor = Color.WhiteSmoke
                    txtSearchValue.Text = ""
                Case Else
                    txtSearchValue.Enabled = True
                    txtSearchValue.BackColor = Color.White
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Two separate checks run here. The first sets whether cboSearchValue is enabled, and
            ' the second picks its list: 1 loads designations and 2 loads profiles. Any other
            ' nonzero value enables the box but keeps whatever list it already held.
            Select Case cboSearchCombo.SelectedValue
                Case 0
                    cboSearchValue.Enabled = False
                    cboSearchValue.SelectedIndex = -1
                Case Else
                    cboSearchValue.Enabled = True
            End Select
            Select Case cboSearchCombo.SelectedValue
                Case 1
                    wp_FillSearch_Designation_Combo()
                Case 2
                    wp_FillSearch_Profile_combo()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_FillSearch_Designation_Combo()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Selects the active child rows under the eUsrParent.Designation parent, sorted by
            ' name. ClsValueParser.BooleanValue(True) supplies the value the database stores for
            ' true.
            Dim ls_sql As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Designation & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            ' An index of -1 leaves nothing selected after binding, so the user has to pick a
            ' value explicitly.
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_FillSearch_Profile_combo()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Loads every profile sorted by name, with no active filter. The columns are bound as
            ' profID for the value and profName for the display text.
            Dim ls_sql As String = "SELECT profID,profName FROM Profile ORDER BY profName "
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.DisplayMember = "profName"
            cboSearchValue.ValueMember = "profID"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub cboSearchText_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectedIndexChanged
    End Sub

    Private Sub chkLogin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLogin.CheckedChanged
        Try
            ' The login name, password and profile fields can be edited only while chkLogin is
            ' checked; unchecking disables them without clearing their contents.
            If Not chkLogin.Checked Then
                txtLogin.Enabled = False
                txtPassword.Enabled = False
                cboProfile.Enabled = False
            Else
                txtLogin.Enabled = True
                txtPassword.Enabled = True
                cboProfile.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub

    Private Sub utcEmployee_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcEmployee.SelectedTabChanged
        Try
            ' Each of the three checks applies the same scheme. The selected tab gets a green
            ' hot-track background with white text, and the other two get a pale background with
            ' green text. Only one tab is selected at a time, so at most one branch changes the
            ' colours.
            If utcEmployee.Tabs("General").Selected = True Then
                utcEmployee.Tabs("General").HotTrackAppearance.BackColor = Color.FromArgb(57, 172, 115)
                utcEmployee.Tabs("General").HotTrackAppearance.ForeColor = Color.White

                utcEmployee.Tabs("Login").HotTrackAppearance.BackColor = Color.FromArgb(241, 248, 245)
                utcEmployee.Tabs("Login").HotTrackAppearance.ForeColor = Color.FromArgb(57, 172, 115)
                utcEmployee.Tabs("Notification").HotTrackAppearance.BackColor = Color.FromArgb(241, 248, 245)
                utcEmployee.Tabs("Notification").HotTrackAppearance.ForeColor = Color.FromArgb(57, 172, 115)
            End If

            If utcEmployee.Tabs("Login").Selected = True Then
                utcEmployee.Tabs("Login").HotTrackAppearance.BackColor = Color.FromArgb(57, 172, 115)
                utcEmployee.Tabs("Login").HotTrackAppearance.ForeColor = Color.White

                utcEmployee.Tabs("General").HotTrackAppearance.BackColor = Color.FromArgb(241, 248, 245)
                utcEmployee.Tabs("General").HotTrackAppearance.ForeColor = Color.FromArgb(57, 172, 115)


                utcEmployee.Tabs("Notification").HotTrackAppearance.BackColor = Color.FromArgb(241, 248, 245)
                utcEmployee.Tabs("Notification").HotTrackAppearance.ForeColor = Color.FromArgb(57, 172, 115)
            End If
            If utcEmployee.Tabs("Notification").Selected = True Then
                utcEmployee.Tabs("Notification").HotTrackAppearance.BackColor = Color.FromArgb(57, 172, 115)
                utcEmployee.Tabs("Notification").HotTrackAppearance.ForeColor = Color.White

                utcEmployee.Tabs("General").HotTrackAppearance.BackColor = Color.FromArgb(241, 248, 245)
                utcEmployee.Tabs("General").HotTrackAppearance.ForeColor = Color.FromArgb(57, 172, 115)

                utcEmployee.Tabs("Login").HotTrackAppearance.BackColor = Color.FromArgb(241, 248, 245)
                utcEmployee.Tabs("Login").HotTrackAppearance.ForeColor = Color.FromArgb(57, 172, 115)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Closing only hides the panel; the next call to wp_ShowSearch shows it again at its
            ' default position.
            uegbSearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The close button's text turns firebrick while the mouse hovers over it.
            ' btnSearchClose_MouseLeave sets it back to black.
            btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiCheckUsers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCheckUsers.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The work is delegated entirely to wf_ShowUsers; this handler adds only the cursor
            ' change and the error message box.
            wf_ShowUsers()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnEmpID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmpID.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Shows wl_EmpID as it stands, including 0, which the transfer-data handler treats as
            ' no employee selected.
            Dim ls_Msg As String = "Employee ID: " & wl_EmpID
            MsgBox(ls_Msg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ComplaintTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
