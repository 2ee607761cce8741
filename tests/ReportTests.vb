''' <summary>The report window hands its report, formula and company fields to the report engine.</summary>
Public Class ReportTests
    Inherits ProgramTest

    <Fact>
    Public Sub ShowsTheReportFromTheRptFolderBesideDBWithItsFormulaAndCompanyFields()
        Dim lo_Shown As New List(Of String)
        For Each ls_Report As String In {"CT_ComplaintList_Access.rpt", "CT_ComplaintSlip_Access.rpt"}
            ' Both reports get the same title, formula and company fields; only what they pass on
            ' differs.
            Dim lo_Report As New frmReport With {.ReportName = ls_Report, .Title = "Complaints", .SelectionFormula = "{Complaint.compID} = 7",
                .pRtName = "O'Neil & Co", .pRtAddress = "1 Hill Rd", .pRtContact = "555", .pRtTaxNo = "T-9"}
            lo_Report.Show()
            Assert.Equal("Complaints", lo_Report.Text)
            ' The viewer's Text lines hold the report path, the selection formula and one line for
            ' each formula field it set.
            lo_Shown.Add(lo_Report.crvReport.Text)
        Next
        ' Reports are looked up in RPT under the application path, lower-cased.
        Dim ls_Folder As String = LCase(sl_ApplicationPath) & "\RPT\"
        ' An apostrophe in a company value is doubled inside the quoted formula field.
        Assert.Equal({"Report: " & ls_Folder & "CT_ComplaintList_Access.rpt", "Selection formula: {Complaint.compID} = 7",
                      "ff_rtName = 'O''Neil & Co'", "ff_rtAddress = '1 Hill Rd'", "ff_rtContact = '555'", "ff_rtTaxNumber = 'T-9'"}, lo_Shown(0).Split({vbCrLf, vbLf}, StringSplitOptions.None))
        ' A complaint slip has only the company name.
        Assert.EndsWith("CT_ComplaintSlip_Access.rpt" & Environment.NewLine & "Selection formula: {Complaint.compID} = 7" & Environment.NewLine & "ff_rtName = 'O''Neil & Co'", lo_Shown(1))

        ' With no selection formula given, the report keeps its own.
        Dim lo_Plain As New frmReport With {.ReportName = "CT_ComplaintSlip_Access.rpt", .pRtName = "Acme"}
        ' With no answers given, Answer would cancel any modal window, so an empty list shows no
        ' message box appeared.
        Assert.Empty(Answer(Sub() lo_Plain.Show()))
        ' The formula line is left blank and only the name field is set.
        Assert.EndsWith("Selection formula: " & Environment.NewLine & "ff_rtName = 'Acme'", lo_Plain.crvReport.Text)
    End Sub

End Class
