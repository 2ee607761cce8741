''' <summary>Parameters: the values (usrChild) of each parameter type (usrParent); a new value can be added.</summary>
Public Class frmParameter

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub frmParameter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.SD_Bg_2018
            ' The types are held as eUsrParent values, so that a caller picks one by its enum value.
            Dim lo_Types As New List(Of KeyValuePair(Of eUsrParent, String))
            ' CType to eUsrParent does not check the id against the enum's members, so a usrParent
            ' row whose id has no member is still listed.
            For Each lo_Row As DataRow In clsDataStore.Access.FillStatement("SELECT usrpID, usrpName FROM usrParent ORDER BY usrpName").Rows
                lo_Types.Add(New KeyValuePair(Of eUsrParent, String)(CType(lo_Row("usrpID"), eUsrParent), CStr(lo_Row("usrpName"))))
            Next
            ' DisplayMember and ValueMember are set before DataSource because binding selects the
            ' first type and raises SelectedIndexChanged. With ValueMember still unset,
            ' SelectedValue would be the whole KeyValuePair and CInt in wp_Fill would fail. That
            ' event is what fills the grid on load.
            cboParaType.DisplayMember = "Value"
            cboParaType.ValueMember = "Key"
            cboParaType.DataSource = lo_Types
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub cboParaType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboParaType.SelectedIndexChanged
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub

    ''' <summary>Lists the values of the chosen parameter type.</summary>
    Private Sub wp_Fill()
        ' SelectedValue is Nothing when there are no types, and the grid then keeps what it
        ' showed.
        If IsNothing(cboParaType.SelectedValue) Then Exit Sub
        ' The aliases give the grid's column headers. Inactive values are listed too, unlike the
        ' product type list in frmProduct, which keeps only active ones.
        grdValues.DataSource = clsDataStore.Access.FillStatement("SELECT usrcName AS Name, usrcIsActive AS [Is Active] FROM usrChild WHERE usrpID = ? ORDER BY usrcName", CInt(cboParaType.SelectedValue))
    End Sub

    ''' <summary>
    ''' The checks run type first, then name, and stop at the first failure; a check that passes
    ''' clears its own mark.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean
        If IsNothing(cboParaType.SelectedValue) Then
            errProvider.SetError(cboParaType, "Please select the parameter type")
            Return False
        End If
        errProvider.SetError(cboParaType, "")
        ' Trim makes a name of only spaces count as empty.
        If Trim(txtName.Text) = "" Then
            errProvider.SetError(txtName, "Please enter the value")
            txtName.Focus()
            Return False
        End If
        errProvider.SetError(txtName, "")
        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_Isvalid() Then
                ' The saved row belongs to the selected type's id, with the trimmed name and the
                ' state of the active box.
                clsDataStore.Access.InsertStatement("INSERT INTO usrChild (usrpID, usrcName, usrcIsActive) VALUES (?, ?, ?)", _
                    CInt(cboParaType.SelectedValue), Trim(txtName.Text), ClsValueParser.BooleanValue(chkIsActive.Checked))
                MsgBox("Parameter Saved", MsgBoxStyle.Information, "ComplaintTracker")
                ' The grid is refilled before the fields are cleared. wp_Clear leaves the type
                ' selected, so further values go to the same type.
                wp_Fill()
                wp_Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Clear()
        txtName.Clear()
        chkIsActive.Checked = True
        txtName.Focus()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        wp_Clear()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A key pressed in a child control reaches this handler only if the form's KeyPreview is on.
    ''' </summary>
    Private Sub frmParameter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.Escape AndAlso MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ComplaintTracker") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub frmParameter_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the global lets frmMain make a new window on the next menu click instead of
        ' focusing this closed one.
        ObjectForm.ObjFrmParameter = Nothing
    End Sub

End Class
