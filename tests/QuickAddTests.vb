''' <summary>The quick add of contract products, as the program's contract screen uses it.</summary>
Public Class QuickAddTests
    Inherits ProgramTest

    ''' <summary>
    ''' The table given to each window as ContractProduct receives the rows the quick add writes;
    ''' Columns.Add with a name alone makes String columns, so prices and flags come back as text.
    ''' </summary>
    Private ReadOnly wo_Products As New DataTable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test starts with an empty table.
    ''' </summary>
    Public Sub New()
        For Each ls_Column As String In {"prodID", "prodName", "bndID", "bndName", "cpModel", "cpPrice", "cpConfiguration", "cpSerialNumber", "IsDirty"}
            wo_Products.Columns.Add(ls_Column)
        Next
    End Sub

    Private Function Open(Optional ByVal ab_PriceEnable As Boolean = True) As frmConProdQuickAdd
        ' The properties are set before Show, so the window has them when it loads; a false price
        ' flag makes the price box read-only.
        Dim lo_Form As New frmConProdQuickAdd With {.ContractProduct = wo_Products, .pIsPriceEnable = ab_PriceEnable}
        lo_Form.Show()
        Return lo_Form
    End Function

    Private Function Products(ByVal ao_Form As frmConProdQuickAdd) As String()
        ' The names come back in the order the combo lists them.
        Return ao_Form.cboProduct.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("prodName"))).ToArray()
    End Function

    <Fact>
    Public Sub AddsOneRowAUnitWithItsSerialNumber()
        Dim lo_Form As frmConProdQuickAdd = Open()
        lo_Form.cboProduct.SelectedIndex = 0
        lo_Form.cboBrand.SelectedIndex = 0
        ' The grouping comma is accepted, and the price is rounded to two places: 1,012.346
        ' becomes 1012.35.
        lo_Form.txtPrice.Text = "1,012.346"
        ' The apostrophe is stored doubled in the model.
        lo_Form.txtModel.Text = "O'Neil"
        ' A quantity of 3 makes three rows, and the serial number goes up by one each time: prefix
        ' + 100, 101, 102 + suffix.
        lo_Form.txtQuantity.Text = "3"
        lo_Form.txtSerialPrefix.Text = "AB"
        lo_Form.txtSerialNo.Text = "100"
        lo_Form.txtSerialSuffix.Text = "X"
        lo_Form.btnOk.PerformClick()
        ' A successful OK closes and disposes the window.
        Assert.True(lo_Form.IsDisposed)
        Assert.Equal({"Laser Printer Acme O''Neil 1012.35 AB100X True", "Laser Printer Acme O''Neil 1012.35 AB101X True", "Laser Printer Acme O''Neil 1012.35 AB102X True"},
            wo_Products.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r("prodName"), r("bndName"), r("cpModel"), r("cpPrice"), r("cpSerialNumber"), r("IsDirty"))))
    End Sub

    <Fact>
    Public Sub RefusesAMissingProductAWrongQuantityAndAMissingSerialNumber()
        Dim lo_Form As frmConProdQuickAdd = Open(False)
        Assert.True(lo_Form.txtPrice.ReadOnly)
        Dim lo_Errors As New List(Of String)
        ' Each call clicks OK and reads the error on one control; every click stops at the first
        ' check that fails, in the order product, serial, quantity.
        Dim lo_Check As Action(Of Control) = Sub(c)
                                                 lo_Form.btnOk.PerformClick()
                                                 lo_Errors.Add(lo_Form.errProvider.GetError(c))
                                             End Sub
        lo_Check(lo_Form.cboProduct)
        lo_Form.cboProduct.SelectedIndex = 0
        lo_Check(lo_Form.txtSerialNo)
        lo_Form.txtSerialNo.Text = "100"
        ' Letters fail the number check before the greater-than-zero check is reached.
        lo_Form.txtQuantity.Text = "two"
        lo_Check(lo_Form.txtQuantity)
        lo_Form.txtQuantity.Text = "0"
        lo_Check(lo_Form.txtQuantity)
        Assert.Equal({"Please select a Product Name ", "Serial Number cannot be blank", "Please enter quantity in figures only" & vbCrLf & "Avoid the use of any Characters", "Please enter quantity greater than 0"}, lo_Errors)
        ' No refused attempt wrote a row.
        Assert.Empty(wo_Products.Rows)
    End Sub

    <Fact>
    Public Sub FiltersProductsByNameAndType()
        ' The two new products join the seeded one, with types 20 and 21.
        clsDataStore.Access.UpdateStatement("INSERT INTO Product (prodName, prodType_usrcID) VALUES ('Photo Copier', 21), ('Inkjet Printer', 20)")
        Dim lo_Form As frmConProdQuickAdd = Open()
        ' The list is sorted by name.
        Assert.Equal({"Inkjet Printer", "Laser Printer", "Photo Copier"}, Products(lo_Form))
        lo_Form.tsbFilter.PerformClick()
        lo_Form.txtSProduct.Text = "er"
        lo_Form.cboType.SelectedValue = 20L
        lo_Form.btnFilter.PerformClick()
        ' "Photo Copier" also contains "er" but has type 21, so only the type filter keeps it out.
        Assert.Equal({"Inkjet Printer", "Laser Printer"}, Products(lo_Form))
        ' Applying the filter hides the filter panel.
        Assert.False(lo_Form.ultraFilter.Visible)
        lo_Form.tsbFilter.PerformClick()
        lo_Form.btnAll.PerformClick()
        ' Show all drops both filters, and all three products return.
        Assert.Equal(3, Products(lo_Form).Length)
    End Sub

End Class
