''' <summary>Products: the list of products; a new product can be added (name, product type, active).</summary>
Public Class frmProduct

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub frmProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.SD_Bg_2018
            cboType.DisplayMember = "usrcName"
            cboType.ValueMember = "usrcID"
            ' Only active values of the product type parameter are offered. A type turned off in
            ' frmParameter therefore can't be given to a new product, while products already
            ' holding it still show it in the grid.
            cboType.DataSource = clsDataStore.Access.FillStatement("SELECT usrcID, usrcName FROM usrChild WHERE usrpID = ? AND usrcIsActive = ? ORDER BY usrcName", _
                CInt(eUsrParent.ProductType), ClsValueParser.BooleanValue(True))
            ' Binding selects the first type; -1 starts with none chosen, so wf_Isvalid makes the
            ' user pick one.
            cboType.SelectedIndex = -1
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill()
        ' LEFT JOIN keeps a product whose type id matches no usrChild row; its Type cell is then
        ' empty.
        grdValues.DataSource = clsDataStore.Access.FillStatement("SELECT Product.prodName AS Name, usrChild.usrcName AS Type, Product.ProdIsActive AS [Is Active] " & _
            "FROM Product LEFT JOIN usrChild ON Product.prodType_usrcID = usrChild.usrcID ORDER BY Product.prodName")
    End Sub

    ''' <summary>
    ''' Name is checked before type, and focus goes to the first field that fails.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean
        If Trim(txtName.Text) = "" Then
            errProvider.SetError(txtName, "Please enter the Product Name")
            txtName.Focus()
            Return False
        End If
        errProvider.SetError(txtName, "")
        ' SelectedValue is Nothing while SelectedIndex is -1, as set by the load and by wp_Clear.
        If IsNothing(cboType.SelectedValue) Then
            errProvider.SetError(cboType, "Please select the Product Type")
            cboType.Focus()
            Return False
        End If
        errProvider.SetError(cboType, "")
        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_Isvalid() Then
                ' SelectedValue is the chosen row's usrcID from the bound table, passed as it is.
                clsDataStore.Access.InsertStatement("INSERT INTO Product (prodName, prodType_usrcID, ProdIsActive) VALUES (?, ?, ?)", _
                    Trim(txtName.Text), cboType.SelectedValue, ClsValueParser.BooleanValue(chkIsActive.Checked))
                MsgBox("Product Saved", MsgBoxStyle.Information, "ComplaintTracker")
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
        ' Unlike frmParameter, the type choice is cleared as well, so each product needs its own
        ' pick.
        cboType.SelectedIndex = -1
        chkIsActive.Checked = True
        txtName.Focus()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        wp_Clear()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.Escape AndAlso MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ComplaintTracker") = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub frmProduct_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing objfrmProduct lets frmMain make a new window on the next menu click.
        objfrmProduct = Nothing
    End Sub

End Class
