Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the program started on a fresh database of its own, and the answers to the
''' modal windows (message boxes, input boxes, dialogs) that a test's action shows.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    ''' <summary>
    ''' Starts the program as Sub Main does, in a new folder with the shipped settings and database
    ''' script, and signs in the seeded administrator through the sign-in window.
    ''' </summary>
    Protected Sub New()
        Dim ls_Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "ct-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(ls_Folder, "DB"))
        For Each ls_File As String In {"ComplaintTracker.ini", IO.Path.Combine("DB", "ComplaintTracker.sql")}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ls_File), IO.Path.Combine(ls_Folder, ls_File))
        Next
        sl_ApplicationPath = ls_Folder
        wp_StartUp()
        SignIn("admin", "admin")
    End Sub

    ''' <summary>Signs in through the sign-in window and opens the main window; gives what the window said.</summary>
    Protected Function SignIn(ByVal as_Login As String, ByVal as_Password As String) As List(Of String)
        Dispose()
        Dim lo_Login As New frmLogin
        lo_Login.Show()
        lo_Login.txtLogin.Text = as_Login
        lo_Login.txtPassword.Text = as_Password
        Dim lo_Said As List(Of String) = Answer(Sub() lo_Login.btnOk.PerformClick(), "OK")
        If lo_Login.DialogResult = DialogResult.OK Then
            ow_Main = New frmMain
            ow_Main.Show()
        End If
        lo_Login.Dispose()
        Return lo_Said
    End Function

    ''' <summary>Clicks a tool of the main window's menu.</summary>
    Protected Function MenuItem(ByVal as_Key As String) As ToolStripItem
        Return CType(ow_Main.Controls.OfType(Of MenuStrip)().First().Items(as_Key), ToolStripItem)
    End Function

    Protected Function Sql(ByVal as_Sql As String, ByVal ParamArray ao_Values() As Object) As Object
        Return clsDataStore.Access.GetSingleValue(as_Sql, ao_Values)
    End Function

    ''' <summary>Raises a protected event method of a control, as the user's click or key would.</summary>
    Protected Sub Raise(ByVal ao_Control As Object, ByVal as_Method As String, ByVal ao_Args As EventArgs)
        ao_Control.GetType().GetMethod(as_Method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {ao_Args.GetType()}, Nothing).Invoke(ao_Control, {ao_Args})
    End Sub

    ''' <summary>
    ''' Runs the action and answers, in turn, each modal window it shows: a message box with the
    ''' button named by a String answer ("Yes", "OK", ...), an input box with a String answer as its
    ''' text, any other dialog with an Action(Of Form) answer. A window with no answer left is
    ''' cancelled. Gives the text of each message box and input box prompt.
    ''' </summary>
    Protected Function Answer(ByVal ao_Action As Action, ByVal ParamArray ao_Answers() As Object) As List(Of String)
        Dim lo_Said As New List(Of String)
        Dim lo_Queue As New Queue(Of Object)(ao_Answers)
        Dim lo_Done As New HashSet(Of Form)
        Dim lo_Timer As New Timer With {.Interval = 100}
        AddHandler lo_Timer.Tick, Sub()
                                      Dim lo_Form As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not lo_Done.Contains(f))
                                      If lo_Form Is Nothing Then Exit Sub
                                      lo_Done.Add(lo_Form)
                                      Dim lo_Answer As Object = If(lo_Queue.Count > 0, lo_Queue.Dequeue(), "Cancel")
                                      Dim lo_Field As FieldInfo = lo_Form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                      If lo_Field IsNot Nothing Then
                                          lo_Said.Add(CStr(lo_Field.GetValue(lo_Form)))
                                          lo_Form.DialogResult = CType([Enum].Parse(GetType(DialogResult), CStr(lo_Answer)), DialogResult)
                                      ElseIf TypeOf lo_Answer Is Action(Of Form) Then
                                          ' Later, so that this tick ends and the next ones answer what the action shows.
                                          lo_Form.BeginInvoke(lo_Answer, lo_Form)
                                      ElseIf lo_Form.GetType() Is GetType(Form) Then
                                          lo_Said.Add(lo_Form.Controls.OfType(Of Label)().First().Text)
                                          lo_Form.Controls.OfType(Of TextBox)().First().Text = CStr(lo_Answer)
                                          lo_Form.Controls.OfType(Of Button)().First(Function(b) b.Text = If(CStr(lo_Answer) = "Cancel", "Cancel", "OK")).PerformClick()
                                      Else
                                          lo_Form.Close()
                                      End If
                                  End Sub
        lo_Timer.Start()
        Try
            ao_Action()
        Finally
            lo_Timer.Dispose()
        End Try
        Return lo_Said
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each lo_Form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            lo_Form.Dispose()
        Next
        ow_Main = Nothing
        objfrmEmployee = Nothing
        go_frmDash_Org_Lite = Nothing
        ObjFrmParameter = Nothing
        ObjFrmProfileRights = Nothing
        objfrmProduct = Nothing
        objfrmBrand = Nothing
    End Sub

End Class
