''' <summary>Activating inactive employees, behind the licence check.</summary>
Public Class ActivateTests
    Inherits ProgramTest

    ''' <summary>
    ''' Ann has a login ID and Bob an empty one, which is what the login and non-login filters below
    ''' split on; both start inactive.
    ''' </summary>
    Public Sub New()
        clsDataStore.Access.UpdateStatement("INSERT INTO Employee (empName, empLoginID, empIsActive) VALUES ('Ann', 'ann', 0), ('Bob', '', 0)")
        lg_Edition = 4
        lg_LicenseType = 2
    End Sub

    ''' <summary>Opens the dialog from the employee window and lets ao_Use work in it.</summary>
    Private Function Activate(ByVal ao_Use As Action(Of frmActivateEmployee), ByVal ParamArray ao_Answers() As Object) As List(Of String)
        MenuItem("mnuEmployee").PerformClick()
        Dim lo_Answers As New List(Of Object) From {New Action(Of Form)(Sub(f) ao_Use(CType(f, frmActivateEmployee)))}
        lo_Answers.AddRange(ao_Answers)
        Return Answer(Sub() objfrmEmployee.tsmiActivateUsers.PerformClick(), lo_Answers.ToArray())
    End Function

    Private Function Listed(ByVal ao_Form As frmActivateEmployee) As String()
        ' Reads the names bound to the checked list box in display order, so each call is a
        ' snapshot of the current filter.
        Return ao_Form.clbEmployee.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("empName"))).ToArray()
    End Function

    <Fact>
    Public Sub ListsFiltersAndRefusesEveryActivationKey()
        ' Five licensed login users let Ann pass the limit check, so the dialog asks for the key;
        ' "KEY-1234-5678" answers that prompt and "OK" the refusal, since the licence stub refuses
        ' every key.
        og_License.NoOfUsers = 5
        Dim lo_Lists As New List(Of String())
        Dim lo_Said As List(Of String) = Activate(Sub(f)
                                                      lo_Lists.Add(Listed(f))
                                                      f.LoginUsersToolStripMenuItem.PerformClick()
                                                      lo_Lists.Add(Listed(f))
                                                      f.NonLoginUsersToolStripMenuItem.PerformClick()
                                                      lo_Lists.Add(Listed(f))
                                                      f.AllUsersToolStripMenuItem.PerformClick()
                                                      f.clbEmployee.SetItemChecked(0, True)
                                                      f.tsbSave.PerformClick()
                                                  End Sub, "KEY-1234-5678", "OK")
        ' The snapshots are, in order, all users, login users only (Ann) and non-login users only
        ' (Bob).
        Assert.Equal({({"Ann", "Bob"}), ({"Ann"}), ({"Bob"})}, lo_Lists)
        Assert.Equal({"Enter your User Activation Key", "Invalid User Activation Key" & vbCrLf & "Contact Galbetia for more details"}, lo_Said)
        ' The refused key leaves both employees inactive.
        Assert.Equal(0L, Sql("SELECT COUNT(*) FROM Employee WHERE empIsActive = 1 AND empName IN ('Ann', 'Bob')"))
    End Sub

    <Fact>
    Public Sub ChecksNothingPickedAndTheLoginLimitBeforeAskingForTheKey()
        ' With one licensed login user the dialog reports 0 available, so checking Ann stops at
        ' the limit; the answers are "OK" for the empty pick, "OK" for the limit, an empty key and
        ' "OK" for its message.
        og_License.NoOfUsers = 1
        Dim lo_Said As List(Of String) = Activate(Sub(f)
                                                      f.tsbSave.PerformClick()
                                                      f.clbEmployee.SetItemChecked(0, True)
                                                      f.tsbSave.PerformClick()
                                                      f.clbEmployee.SetItemChecked(0, False)
                                                      f.clbEmployee.SetItemChecked(1, True)
                                                      f.tsbSave.PerformClick()
                                                  End Sub, "OK", "OK", "", "OK")
        Assert.Equal("Please select the employee to activate from the list.", lo_Said(0))
        Assert.Contains("You would exceed the maximum Login user limit." & vbCrLf & "Available Login users is 0", lo_Said(1))
        ' Bob needs no login, so only the key is missing.
        Assert.Equal({"Enter your User Activation Key", "Please enter valid User Activation Key and try again" & vbCrLf & "Contact Galbetia for more details"}, lo_Said.Skip(2))
    End Sub

End Class
