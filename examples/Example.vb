''' <summary>
''' Example: the part of the program's contract and report screens (not in this code) that opens the
''' quick-add dialog for contract products and the report window, on the program's own start-up.
''' </summary>
Module Example

    Sub Main()
        Application.EnableVisualStyles()
        sl_ApplicationPath = Application.StartupPath
        wp_StartUp()
        ' The seeded administrator is signed in; the dialog's Add buttons follow the main menu's rights.
        gl_EmpID = 1
        ow_Main = New frmMain
        ow_Main.Show()

        ' The contract's products: the dialog appends one row a unit.
        Dim lo_Products As New DataTable
        For Each ls_Column As String In {"prodID", "prodName", "bndID", "bndName", "cpModel", "cpPrice", "cpConfiguration", "cpSerialNumber", "IsDirty"}
            lo_Products.Columns.Add(ls_Column)
        Next
        Dim lo_QuickAdd As New frmConProdQuickAdd With {.ContractProduct = lo_Products, .pIsPriceEnable = True}
        lo_QuickAdd.ShowDialog()
        For Each lo_Row As DataRow In lo_Products.Rows
            Console.WriteLine(lo_Row("prodName") & " " & lo_Row("cpSerialNumber") & " " & lo_Row("cpPrice"))
        Next

        Dim lo_Report As New frmReport With {
            .ReportName = "CT_ComplaintSlip_Access.rpt",
            .Title = "Complaint Slip",
            .SelectionFormula = "{Complaint.compID} = 1",
            .pRtName = "O'Neil Services", .pRtAddress = "12 Main St", .pRtContact = "555 0100", .pRtTaxNo = "TX-1"}
        lo_Report.ShowDialog()
    End Sub

End Module
