''' <summary>The rules that the windows rest on: conditions, checks of input, search lists and settings.</summary>
Public Class RulesTests

    ''' <summary>
    ''' Each action adds to the same builder, in order, before the query is read.
    ''' </summary>
    Private Function Built(ByVal as_Base As String, ByVal ParamArray ao_Adds() As Action(Of ClsConditionBuilder)) As String
        Dim lo_Builder As New ClsConditionBuilder With {.BaseQuery = as_Base}
        For Each lo_Add As Action(Of ClsConditionBuilder) In ao_Adds
            lo_Add(lo_Builder)
        Next
        Return lo_Builder.GetQuery()
    End Function

    <Fact>
    Public Sub ConditionBuilderJoinsWithWhereOrAndAndWritesEachOperator()
        ' With no conditions the base query comes back unchanged, trailing space included.
        Assert.Equal("SELECT * FROM T WHERE x IS NULL ", Built("SELECT * FROM T WHERE x IS NULL "))
        ' A base without WHERE gets one bracketed group after WHERE; each condition's flag picks
        ' the joiner before it (b's True gives AND, c's False gives OR), so the first condition's
        ' flag has no effect; Contains wraps the value in % without escaping it again.
        Assert.Equal("SELECT * FROM T WHERE (a LIKE '%O''B%' AND b = 5 OR c = 'z')", Built("SELECT * FROM T",
            Sub(b) b.Add("a", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, "O''B", Nothing, True),
            Sub(b) b.Add("b", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 5, Nothing, True),
            Sub(b) b.Add("c", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.StringType, "z", Nothing, False)))
        ' A base that already has WHERE gets AND and a bracketed group, and a date range is
        ' written as BETWEEN with both ends formatted to the second.
        Assert.Equal("SELECT * FROM T WHERE x = 1  AND (d BETWEEN '2026-12-01 00:00:00' AND '2026-12-31 23:59:59')", Built("SELECT * FROM T WHERE x = 1 ",
            Sub(b) b.Add("d", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, #12/1/2026#, #12/31/2026 11:59:59 PM#, True)))
    End Sub

    <Fact>
    Public Sub EmailChecksTakeSeveralAddressesSeparatedBySemicolons()
        ' A separator alone, with no address, fails.
        Assert.Equal({True, False}, {ClsValidation.IsVaildEmailSeperator("a@b.com"), ClsValidation.IsVaildEmailSeperator(" ; ")})
        ' A trailing semicolon and spaces after a separator are accepted; a comma separator, an
        ' unfinished address or a space inside an address fails the whole string.
        Assert.Equal({True, False, False, False}, {"a@b.com; c.d@e.org;", "a@b.com,c@d.org", "a@b.com;c@", "a b@c.org"}.Select(AddressOf ClsValidation.IsValidEmail))
    End Sub

    <Fact>
    Public Sub SpecialCharactersAreTheOnesTheSearchMessagesName()
        ' The apostrophe, asterisk and square brackets count as special; hyphens, digits, spaces
        ' and parentheses do not.
        Assert.Equal({True, True, True, True, False}, {"O'B", "A*", "[x", "x]", "Ann-Marie 2 (x)"}.Select(AddressOf HasSpecialChr))
    End Sub

    <Fact>
    Public Sub SettingsAreReadFromTheFileBesideTheProgram()
        ' Setting the application path to a fresh folder makes the settings reads use only the
        ' file written here.
        sl_ApplicationPath = IO.Path.Combine(IO.Path.GetTempPath(), "ct-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sl_ApplicationPath)
        ' DBPath is relative, spaces around "=" are trimmed, and an empty password stays empty.
        IO.File.WriteAllLines(IO.Path.Combine(sl_ApplicationPath, "ComplaintTracker.ini"), {"[Database]", "DBPath=data\x.db", "[SQLServer]", "SQLServer = srv1", "SQLDBName=ct", "SQLUserID=sa", "SQLPassword="})
        ' The relative DBPath is resolved under the application path.
        Assert.Equal({sl_ApplicationPath & "\data\x.db", "srv1", "ct", "sa", ""}, {wf_ReadINI_DBPath(), wf_ReadINI_SQLServer(), wf_ReadINI_SQLDBName(), wf_ReadINI_SQLUserID(), wf_ReadINI_SQLPassword()})
    End Sub

End Class

''' <summary>The search field lists keep their IDs when sorted, and each edition drops its own entries.</summary>
Public Class SearchListTests
    Inherits ProgramTest

    ''' <summary>
    ''' Column 0 is the ID and column 1 the text.
    ''' </summary>
    Private Function Listed(ByVal ao_Combo As ComboBox) As String()
        Return ao_Combo.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r(0)) & "=" & CStr(r(1))).ToArray()
    End Function

    <Fact>
    Public Sub EditionsDropMobileAndDesignationFromTheSortedLists()
        MenuItem("mnuEmployee").PerformClick()
        ' The lists are sorted by text, yet each item keeps its ID, so Telephone (2) comes after
        ' Login Name (5); at the default edition Mobile (3) is left out.
        Assert.Equal({"0=(none)", "1=Address", "4=Email", "5=Login Name", "2=Telephone"}, Listed(objfrmEmployee.cboSearchText))
        ' Designation (1) is left out too at the default edition.
        Assert.Equal({"0=(none)", "2=Profile"}, Listed(objfrmEmployee.cboSearchCombo))
        ' The window is closed, and the next menu click builds the lists again under edition 7.
        objfrmEmployee.Close()
        lg_Edition = 7
        MenuItem("mnuEmployee").PerformClick()
        Assert.Equal({"0=(none)", "1=Address", "4=Email", "5=Login Name", "3=Mobile", "2=Telephone"}, Listed(objfrmEmployee.cboSearchText))
        ' At edition 7 Designation appears in the combo list, next to Profile.
        Assert.Equal({"0=(none)", "1=Designation", "2=Profile"}, Listed(objfrmEmployee.cboSearchCombo))
    End Sub

End Class
