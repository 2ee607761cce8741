''' <summary>
''' A form that appends one or more product rows to a DataTable handed in by the caller, with a
''' serial number for each row. The caller sets ContractProduct, and optionally pIsPriceEnable,
''' before the form loads. Load checks menu rights, fills the product, brand and product-type combos
''' from the database, and locks the price box when pricing is off. Ok, by button or Ctrl+O, runs
''' wf_Isvalid and then wp_Add, which adds Quantity rows with consecutive serials to the shared
''' table and closes the form. A draggable filter panel narrows the product list by name and type.
''' </summary>
Public Class frmConProdQuickAdd
    Implements ITransaction
    ''' <summary>
    ''' The caller's table, held by reference through ContractProduct, so rows added here show up in
    ''' the caller's object. It must be set before Ok, because wp_Add calls NewRow on it, and its
    ''' schema needs the columns wp_Add writes: prodID, prodName, bndID, bndName, cpModel, cpPrice,
    ''' cpConfiguration, cpSerialNumber and IsDirty.
    ''' </summary>
    Private wo_ProductDetail As DataTable
    ''' <summary>
    ''' Defaults to False, so unless the caller turns pricing on, Load makes the price box read-only
    ''' and wp_Add stores a price of 0 for its empty text.
    ''' </summary>
    Private wb_IsPriceEnable As Boolean = False
    ''' <summary>
    ''' Where the left button went down, in filter-panel coordinates; MouseMove uses it as the drag
    ''' anchor.
    ''' </summary>
    Private ptFilterControl As Point
    Public Property ContractProduct() As DataTable
        Get
            Return wo_ProductDetail
        End Get
        Set(ByVal value As DataTable)
            wo_ProductDetail = value
        End Set
    End Property

    ''' <summary>
    ''' Read once, in Load, so it has to be set before the form is shown to have any effect.
    ''' </summary>
    Public Property pIsPriceEnable() As Boolean
        Get
            Return wb_IsPriceEnable
        End Get
        Set(ByVal value As Boolean)
            wb_IsPriceEnable = value
        End Set
    End Property

    ''' <summary>
    ''' Escape asks before closing. Ctrl+O and Ctrl+F run the same routines as btnOk and tsbFilter,
    ''' but only while that control is enabled and visible, so a shortcut cannot reach an action
    ''' whose button is hidden or disabled.
    ''' </summary>
    Private Sub frmConProdQuickAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ls_msgText As String
        ' MsgBox returns a MsgBoxResult; it is kept as a Long and compared with MsgBoxResult.Yes.
        Dim li_msg As Long
        Try
            If e.KeyValue = Windows.Forms.Keys.Escape Then
                ls_msgText = "Do you wish to close the window ?"
                li_msg = MsgBox(ls_msgText, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ComplaintTracker")
                If li_msg = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If

            If e.Control Then
                ' KeyData carries the modifier bits as well as the key, so Keys.Control + Keys.O
                ' matches plain Ctrl+O but not Ctrl+Shift+O.
                Select Case e.KeyData
                    Case Keys.Control + Keys.O     'Ok
                        If btnOk.Enabled And btnOk.Visible Then
                            wp_Ok()
                        End If

                    Case Keys.Control + Keys.F     'Filter Products                   
                        If tsbFilter.Enabled And tsbFilter.Visible Then
                            wp_ShowFilter()
                        End If


                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Order matters: rights set the add buttons, the combos are filled next, and only then is the
    ''' price box locked according to pIsPriceEnable.
    ''' </summary>
    Private Sub frmConProdQuickAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.SD_logo_2018
            Call wp_CheckViewRights()
            Call wp_Fill()
            If pIsPriceEnable = False Then
                lblPrice.Enabled = False
                txtPrice.ReadOnly = True
                txtPrice.BackColor = Color.Gainsboro
            End If
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Mirrors the enabled state of the main menu's mnuProduct and mnuBrand tools onto
    ''' btnAddProduct and btnAddBrand, so this form opens the Product or Brand forms only when the
    ''' main menu would allow it.
    ''' </summary>
    Private Sub wp_CheckViewRights()
        Me.Cursor = Cursors.WaitCursor
        Try
            btnAddProduct.Enabled = ow_Main.UtmMenu.Tools.Item("mnuProduct").SharedProps.Enabled
            btnAddBrand.Enabled = ow_Main.UtmMenu.Tools.Item("mnuBrand").SharedProps.Enabled
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The toolstrip exists only after InitializeComponent, so the custom renderer is attached
        ' after that call.
        TlStripQuickAdd.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()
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

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            wp_Ok()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub

    ''' <summary>
    ''' wp_Add runs only when every check passes. On a failure the form stays open with an error
    ''' icon beside the offending field. The wait cursor set inside wf_Isvalid is restored here,
    ''' because its Return statements leave before its own reset.
    ''' </summary>
    Private Sub wp_Ok()
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_Isvalid() Then
                Call wp_Add()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Checks the fields in a fixed order: product, price, quantity, then serial number. It stops
    ''' at the first failure, sets that field's error text, moves focus to it and returns False, and
    ''' it clears the error on each field that passes. If an exception is raised, the message box is
    ''' shown and the function returns the default False, so nothing is added.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Every fill leaves the combo with no selection, so SelectedValue stays Nothing until
            ' the user picks a product.
            If IsNothing(cboProduct.SelectedValue) Then
                errProvider.SetError(cboProduct, "Please select a Product Name ")
                cboProduct.Focus()
                Return False
            Else
                errProvider.SetError(cboProduct, "")
            End If

            ' An empty price is allowed here, and wp_Add stores it as 0; only non-empty text that
            ' is not numeric is rejected.
            If IsNumeric(txtPrice.Text) = False And txtPrice.Text <> "" Then
                errProvider.SetError(txtPrice, "Please Enter Numeric Value In Price.")
                txtPrice.Focus()
                Return False
            Else
                errProvider.SetError(txtPrice, "")
            End If

            If Trim(txtQuantity.Text) <> "" And IsNumeric(txtQuantity.Text) = False Then
                errProvider.SetError(txtQuantity, "Please enter quantity in figures only" & vbCrLf & "Avoid the use of any Characters")
                txtQuantity.Focus()
                Return False
            Else
                errProvider.SetError(txtQuantity, "")
            End If

            ' This also rejects an empty quantity, since Val("") is 0, and a negative one or one that
            ' CLng rounds to 0, for which the loop in wp_Add would add no row.
            If CLng(Val(txtQuantity.Text)) <= 0 Then
                errProvider.SetError(txtQuantity, "Please enter quantity greater than 0")
                txtQuantity.Focus()
                Return False
            Else
                errProvider.SetError(txtQuantity, "")
            End If

            ' The serial must be numeric because wp_Add converts it with CLng and counts up from
            ' it. For example, "0012" passes and becomes 12, so the leading zeros are lost, and
            ' "12.6" passes and rounds to 13.
            If Trim(txtSerialNo.Text) = "" Then
                errProvider.SetError(txtSerialNo, "Serial Number cannot be blank")
                txtSerialNo.Focus()
                Return False
            ElseIf Trim(txtSerialNo.Text) <> "" And IsNumeric(txtSerialNo.Text) = False Then
                errProvider.SetError(txtSerialNo, "Please enter Serial Number in figures only" & vbCrLf & "Avoid the use of any Characters")
                txtSerialNo.Focus()
                Return False
            Else
                errProvider.SetError(txtSerialNo, "")
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Adds one row per unit of quantity. Each row carries the same product, brand, model, price
    ''' and configuration, and a serial built as prefix &amp; n &amp; suffix, with n counting up
    ''' from the entered number. For example, prefix "AB", number 7, suffix "X" and quantity 3 give
    ''' AB7X, AB8X and AB9X. The form closes only after the loop ends. If a row fails, the rows
    ''' already added stay in the table and the form stays open.
    ''' </summary>
    Public Sub wp_Add()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_Row As DataRow
        lo_Row = wo_ProductDetail.NewRow
        Try
            Dim lsSerialPrefix, lsSerialSuffix, lsSerialnumber As String
            Dim lnSerialnumber As Long
            Dim lnRowValue As Integer = 1
            Dim lnQuantity As Long
            lsSerialPrefix = ""
            lnSerialnumber = 0
            lsSerialSuffix = ""
            lsSerialnumber = ""

            If txtQuantity.Text = "" Then
                lnQuantity = 0
            Else
                ' CLng rounds rather than truncates, so "2.7" gives 3 rows, and this matches the
                ' CLng(Val()) check in wf_Isvalid.
                lnQuantity = CLng(txtQuantity.Text)

            End If
            lsSerialPrefix = txtSerialPrefix.Text
            lnSerialnumber = CLng(txtSerialNo.Text)
            lsSerialSuffix = txtSerialSuffix.Text

            Dim i As Integer = 0
            For i = 1 To lnQuantity
                lo_Row = wo_ProductDetail.NewRow
                lo_Row("prodID") = cboProduct.SelectedValue
                lo_Row("prodName") = cboProduct.Text
                ' With no brand chosen, the row gets bndID 0 and bndName keeps the column default,
                ' and the brand text is cleared.
                If IsNothing(cboBrand.SelectedValue) Then
                    lo_Row("bndID") = 0
                    cboBrand.Text = ""
                Else
                    lo_Row("bndID") = cboBrand.SelectedValue
                    lo_Row("bndName") = cboBrand.Text
                End If

                If txtModel.Text = "" Then
                    lo_Row("cpModel") = ""
                Else
                    ' Each single quote is doubled in the stored text before trimming, so it's is
                    ' stored as it''s; the same applies to configuration and serial.
                    lo_Row("cpModel") = Trim(txtModel.Text.Replace("'", "''"))
                End If

                If txtPrice.Text = "" Then
                    lo_Row("cpPrice") = 0
                Else
                    ' Rounded to two decimals before storing, so 19.999 becomes 20.
                    lo_Row("cpPrice") = Math.Round(CDbl(txtPrice.Text), 2)
                End If

                If txtConfiguration.Text = "" Then
                    lo_Row("cpConfiguration") = ""
                Else
                    lo_Row("cpConfiguration") = Trim(txtConfiguration.Text.Replace("'", "''"))
                End If

                ' The serial is built before the increment, so the first row carries the number
                ' exactly as entered.
                lsSerialnumber = lsSerialPrefix & lnSerialnumber & lsSerialSuffix
                lnSerialnumber = lnSerialnumber + 1


                If lsSerialnumber = "" Then
                    lo_Row("cpSerialNumber") = 0
                Else
                    lo_Row("cpSerialNumber") = Trim(lsSerialnumber.Replace("'", "''"))
                End If

                lo_Row("IsDirty") = True
                wo_ProductDetail.Rows.Add(lo_Row)

                lo_Row = Nothing

            Next i

            ' Closing here returns control to the caller with the new rows already in
            ' ContractProduct.
            Me.Close()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        Finally
            lo_Row = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Resets the entry fields, but txtQuantity keeps its value.
    ''' </summary>
    Public Sub wp_Clear()
        Try
            cboProduct.Text = ""
            txtModel.Text = ""
            txtSerialPrefix.Text = ""
            txtSerialNo.Text = ""
            txtSerialSuffix.Text = ""
            cboBrand.Text = ""
            txtPrice.Text = ""
            txtConfiguration.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub

    Public Sub wp_Delete()

    End Sub

    Public Sub wp_Edit()

    End Sub

    ''' <summary>
    ''' Fills products, brands and product types in that order; each fill traps its own errors, so a
    ''' failure in one does not stop the others.
    ''' </summary>
    Public Sub wp_Fill()
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_FillCboProduct()
            Call wp_FillCboBrand()
            Call wp_FillCombo_Search_ProductType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads only active products, sorted by name. When the result has rows, selecting index 0 and
    ''' then -1 leaves the combo with nothing chosen, which forces an explicit pick that wf_Isvalid
    ''' checks. With no rows the reset is skipped.
    ''' </summary>
    Public Sub wp_FillCboProduct()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Query As String
            ls_Query = "Select prodID,prodName From Product " & _
                " WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & _
                " ORDER BY ProdName"
            ' The data source is assigned before DisplayMember and ValueMember, so the combo then
            ' shows prodName and returns prodID as SelectedValue.
            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_Query)
            cboProduct.DisplayMember = "prodName"
            cboProduct.ValueMember = "prodID"
            If cboProduct.Items.Count > 0 Then
                cboProduct.SelectedIndex = 0
                cboProduct.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern as wp_FillCboProduct, for active brands; choosing a brand is optional in
    ''' wp_Add.
    ''' </summary>
    Public Sub wp_FillCboBrand()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Query As String
            ls_Query = "SELECT bndID,bndName From Brand" & _
               " WHERE bndIsActive = " & ClsValueParser.BooleanValue(True) & _
               " ORDER BY bndName"
            cboBrand.DataSource = clsDataStore.Access.FillStatement(ls_Query)
            cboBrand.DisplayMember = "bndName"
            cboBrand.ValueMember = "bndID"
            If cboBrand.Items.Count > 0 Then
                cboBrand.SelectedIndex = 0
                cboBrand.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub
    Public Sub wp_Retrieve()

    End Sub
    Private Sub tsbFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbFilter.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ShowFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Toggles the filter panel. When showing it, the panel is placed 350 pixels left of the
    ''' toolstrip's right edge and 10 pixels below its top; with Right = 800 and Top = 0 it lands at
    ''' (450, 10). When hiding it, focus moves to txtSProduct before the panel becomes invisible.
    ''' </summary>
    Private Sub wp_ShowFilter()
        Me.Cursor = Cursors.WaitCursor
        Try
            If ultraFilter.Visible = False Then
                ultraFilter.Visible = True
                ultraFilter.Expanded = True
                ultraFilter.Location = New Point(TlStripQuickAdd.Right - 350, _
                                              TlStripQuickAdd.Top + 10)
                ultraFilter.Focus()
            Else
                txtSProduct.Focus()
                ultraFilter.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Replaces the product list with the search result, clears any selection, and hides the panel.
    ''' </summary>
    Private Sub btnFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        Try
            Call wp_FillComboProduct_Search()
            cboProduct.Text = ""
            cboProduct.Focus()
            cboProduct.SelectedIndex = -1
            ultraFilter.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Restores the full active product list, undoing any search.
    ''' </summary>
    Private Sub btnAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAll.Click
        Try

            Call wp_FillCboProduct()

            cboProduct.Focus()
            ultraFilter.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")

        End Try
    End Sub
    ''' <summary>
    ''' Builds the search from the base query plus conditions from ClsConditionBuilder: the product
    ''' name must contain the text in txtSProduct, and a type filter is added only when a type with
    ''' an ID above 0 is chosen in cboType.
    ''' </summary>
    Public Sub wp_FillComboProduct_Search()
        Dim lo_Conditions As New ClsConditionBuilder
        Try


            Dim ls_Name As String = txtSProduct.Text
            Dim ls_Query As String

            ls_Query = "SELECT prodID,prodName,prodType_usrcID From Product" & _
              " WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & _
              " "
            lo_Conditions.BaseQuery = ls_Query

            lo_Conditions.Add("prodName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, ls_Name, Nothing, True)

            If cboType.SelectedValue > 0 Then
                lo_Conditions.Add("prodType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboType.SelectedValue, Nothing, True)
            End If

            ls_Query = lo_Conditions.GetQuery

            ' ORDER BY is added after GetQuery so that it follows every condition the builder
            ' added.
            ls_Query = ls_Query & "  ORDER BY prodName "
            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_Query)
            cboProduct.DisplayMember = "prodName"
            cboProduct.ValueMember = "prodID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Product types are the active usrChild rows whose parent is eUsrParent.ProductType, sorted by
    ''' name. The combo is left unselected, so a search starts with no type filter.
    ''' </summary>
    Private Sub wp_FillCombo_Search_ProductType()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Query As String
            ls_Query = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.ProductType & _
                " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & _
                "  ORDER BY usrcName"
            cboType.DataSource = clsDataStore.Access.FillStatement(ls_Query)
            cboType.ValueMember = "usrcID"
            cboType.DisplayMember = "usrcName"
            cboType.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' After confirmation, closes this form and discards its entries. It then shows the shared
    ''' objfrmProduct as a child of ow_Main, creating it on first use and otherwise just focusing
    ''' it.
    ''' </summary>
    Private Sub btnAddProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddProduct.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, _
                                MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Me.Close()
                If IsNothing(objfrmProduct) Then
                    objfrmProduct = New frmProduct()
                    objfrmProduct.MdiParent = ow_Main
                    objfrmProduct.Show()
                Else
                    objfrmProduct.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the product list, for example after products were changed in another form, and
    ''' clears the current selection.
    ''' </summary>
    Private Sub btnRefreshProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshProduct.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_FillCboProduct()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow as btnAddProduct_Click, for the shared objfrmBrand.
    ''' </summary>
    Private Sub btnAddBrand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddBrand.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, _
                                MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Me.Close()
                If IsNothing(objfrmBrand) Then
                    objfrmBrand = New frmBrand()
                    objfrmBrand.MdiParent = ow_Main
                    objfrmBrand.Show()
                Else
                    objfrmBrand.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub

    Private Sub btnRefreshBrand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshBrand.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_FillCboBrand()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Records the press point that MouseMove uses to drag the panel.
    ''' </summary>
    Private Sub ultraFilter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraFilter.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ptFilterControl = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' While the left button is held, moves the panel by the distance between the current point and
    ''' the stored anchor. Both points are in panel coordinates, so the anchor stays valid as the
    ''' panel moves: pressing at (20,5) and moving to (30,8) shifts the panel by (10,3).
    ''' </summary>
    Private Sub ultraFilter_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraFilter.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ultraFilter.Location += e.Location - ptFilterControl
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
