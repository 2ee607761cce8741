''' <summary>
''' Profiles and their rights (Add, Edit, Delete) on each module. New makes a profile; picking one
''' in the list shows its rights to change.
''' </summary>
Public Class frmProfileRights

    ''' <summary>The profile being changed; 0 while a new one is entered.</summary>
    Private wl_ProfID As Long

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub frmProfileRights_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.SD_Bg_2018
            ' wp_Clear runs after the list is filled and leaves the form ready for a new profile,
            ' with id 0 and its rights grid built.
            wp_Fill()
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill()
        grdProfile.DataSource = clsDataStore.Access.FillStatement("SELECT profID, profName AS Profile FROM Profile ORDER BY profName")
        ' Column 0 is profID. It is hidden, but grdProfile_CellClick reads it by index, so the
        ' SELECT's column order must stay.
        grdProfile.Columns(0).Visible = False
    End Sub

    ''' <summary>Shows one row a module with the profile's rights on it (none for a new profile).</summary>
    Private Sub wp_FillRights()
        ' The table is built here rather than taken from the query so that every module gets a row
        ' even with nothing stored. The column order matters because grdRights hides column 0 and
        ' locks column 1 by index.
        Dim lo_Rights As New DataTable
        lo_Rights.Columns.Add("modID", GetType(Integer))
        lo_Rights.Columns.Add("Module", GetType(String))
        lo_Rights.Columns.Add("Add", GetType(Boolean))
        lo_Rights.Columns.Add("Edit", GetType(Boolean))
        lo_Rights.Columns.Add("Delete", GetType(Boolean))
        Dim lo_Stored As DataTable = clsDataStore.Access.FillStatement("SELECT modID, prCanAdd, prCanEdit, prCanDelete FROM ProfileRights WHERE profID = ?", wl_ProfID)
        ' Rows follow eModules in value order. For example, a stored row for Master_Brand with
        ' prCanAdd true and the rest false gives Master_Brand with Add ticked and Edit and Delete
        ' clear; a module with no stored row gets all three clear.
        For Each le_Module As eModules In [Enum].GetValues(GetType(eModules))
            ' The filter is built from the module's integer value; if several stored rows match,
            ' only the first is used.
            Dim lo_Row() As DataRow = lo_Stored.Select("modID = " & CInt(le_Module))
            If lo_Row.Length = 0 Then
                lo_Rights.Rows.Add(le_Module, le_Module.ToString(), False, False, False)
            Else
                lo_Rights.Rows.Add(le_Module, le_Module.ToString(), lo_Row(0)("prCanAdd"), lo_Row(0)("prCanEdit"), lo_Row(0)("prCanDelete"))
            End If
        Next
        grdRights.DataSource = lo_Rights
        grdRights.Columns(0).Visible = False
        grdRights.Columns(1).ReadOnly = True
    End Sub

    Private Sub grdProfile_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProfile.CellClick
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.RowIndex >= 0 Then
                ' RowIndex is -1 for a header click, which is ignored. The hidden cell 0 gives the
                ' profile id that the save and wp_FillRights use.
                wl_ProfID = CLng(grdProfile.Rows(e.RowIndex).Cells(0).Value)
                txtName.Text = CStr(grdProfile.Rows(e.RowIndex).Cells(1).Value)
                wp_FillRights()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If Trim(txtName.Text) = "" Then
                errProvider.SetError(txtName, "Please enter the Profile Name")
                txtName.Focus()
            Else
                errProvider.SetError(txtName, "")
                ' EndEdit commits a tick still being edited in grdRights, which otherwise would
                ' not yet be in the bound DataTable read below.
                grdRights.EndEdit()
                ' Id 0 means a new profile: the insert's return value becomes wl_ProfID, under
                ' which the rights rows below are written.
                If wl_ProfID = 0 Then
                    wl_ProfID = clsDataStore.Access.InsertStatement("INSERT INTO Profile (profName) VALUES (?)", Trim(txtName.Text))
                Else
                    clsDataStore.Access.UpdateStatement("UPDATE Profile SET profName = ? WHERE profID = ?", Trim(txtName.Text), wl_ProfID)
                End If
                ' A row is written for every module, including those with no rights, through
                ' SQLite's INSERT OR REPLACE.
                For Each lo_Row As DataRow In CType(grdRights.DataSource, DataTable).Rows
                    clsDataStore.Access.UpdateStatement("INSERT OR REPLACE INTO ProfileRights (profID, modID, prCanAdd, prCanEdit, prCanDelete) VALUES (?, ?, ?, ?, ?)", _
                        wl_ProfID, lo_Row("modID"), ClsValueParser.BooleanValue(lo_Row("Add")), ClsValueParser.BooleanValue(lo_Row("Edit")), ClsValueParser.BooleanValue(lo_Row("Delete")))
                Next
                MsgBox("Profile Saved", MsgBoxStyle.Information, "ComplaintTracker")
                wp_Fill()
                ' Clearing sets wl_ProfID back to 0, so the next save makes another profile unless
                ' one is picked in the list first.
                wp_Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Clear()
        wl_ProfID = 0
        txtName.Clear()
        wp_FillRights()
        txtName.Focus()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmProfileRights_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.Escape AndAlso MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ComplaintTracker") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub frmProfileRights_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the global lets frmMain make a new window on the next menu click.
        ObjectForm.ObjFrmProfileRights = Nothing
    End Sub

End Class
