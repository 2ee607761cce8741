''' <summary>Brands: the list of brands; a new brand can be added (name, active).</summary>
Public Class frmBrand

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub frmBrand_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.SD_Bg_2018
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The column aliases become the grid's headings, and Is Active shows the stored 1 or 0 that
    ''' BooleanValue writes.
    ''' </summary>
    Private Sub wp_Fill()
        grdValues.DataSource = clsDataStore.Access.FillStatement("SELECT bndName AS Name, bndIsActive AS [Is Active] FROM Brand ORDER BY bndName")
    End Sub

    ''' <summary>
    ''' A name made only of spaces is refused because it is trimmed first. The error mark is cleared
    ''' once a name is filled in.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean
        If Trim(txtName.Text) = "" Then
            errProvider.SetError(txtName, "Please enter the Brand Name")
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
                ' The name and the flag go as parameters, so quotes in the name need no doubling.
                ' The stored name is trimmed, which matches the check in wf_Isvalid.
                clsDataStore.Access.InsertStatement("INSERT INTO Brand (bndName, bndIsActive) VALUES (?, ?)", _
                    Trim(txtName.Text), ClsValueParser.BooleanValue(chkIsActive.Checked))
                MsgBox("Brand Saved", MsgBoxStyle.Information, "ComplaintTracker")
                ' Refilling before clearing shows the new brand in the list and leaves the fields
                ' ready for the next one.
                wp_Fill()
                wp_Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A cleared form starts a new brand as active.
    ''' </summary>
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
    ''' Escape closes the window only after the user confirms.
    ''' </summary>
    Private Sub frmBrand_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.Escape AndAlso MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ComplaintTracker") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clearing objfrmBrand lets the next request open a fresh instance of this window.
    ''' </summary>
    Private Sub frmBrand_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        objfrmBrand = Nothing
    End Sub

End Class
