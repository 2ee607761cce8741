''' <summary>Settings, licence state, rights and helpers shared by the windows.</summary>
Public Module BasCommon

    ''' <summary>The program's folder; the settings file lies in it.</summary>
    Public sl_ApplicationPath As String
    Public og_License As GalbetiaKey.LicenseKey
    Public lg_Edition As Long
    Public lg_LicenseType As Long
    Public Const gs_BlankString As String = ""
    Public gt_ControlValidation As ControlValidation

    Public Structure ControlValidation
        Public ct_ErrorCount As Long
    End Structure

    Public Class ModuleRights
        Public CanAdd As Boolean
        Public CanEdit As Boolean
        Public CanDelete As Boolean
    End Class

    ''' <summary>The rights of the signed-in employee's profile on the module.</summary>
    Public Function gf_GetModuleRights(ByVal ae_Module As eModules) As ModuleRights
        Dim lo_Rights As New ModuleRights
        Dim lo_Table As DataTable = clsDataStore.Access.FillStatement("SELECT pr.prCanAdd, pr.prCanEdit, pr.prCanDelete FROM ProfileRights pr " & _
            "INNER JOIN Employee e ON e.profID = pr.profID WHERE e.empID = ? AND pr.modID = ?", gl_EmpID, CInt(ae_Module))
        If lo_Table.Rows.Count > 0 Then
            lo_Rights.CanAdd = CBool(lo_Table.Rows(0)("prCanAdd"))
            lo_Rights.CanEdit = CBool(lo_Table.Rows(0)("prCanEdit"))
            lo_Rights.CanDelete = CBool(lo_Table.Rows(0)("prCanDelete"))
        End If
        Return lo_Rights
    End Function

    ''' <summary>True when the text holds a character that search criteria refuse: ' * [ or ].</summary>
    Public Function HasSpecialChr(ByVal as_Text As String) As Boolean
        Return as_Text.IndexOfAny("'*[]".ToCharArray()) >= 0
    End Function

    ''' <summary>
    ''' A password as it is stored: a salt and the password's PBKDF2 (SHA-256) hash, both Base64, joined
    ''' by $. A new salt is made unless the stored one is given.
    ''' </summary>
    Public Function gf_HashPassword(ByVal as_Password As String, Optional ByVal as_Salt As String = "") As String
        Using lo_Hash As Security.Cryptography.Rfc2898DeriveBytes = If(as_Salt = "",
                New Security.Cryptography.Rfc2898DeriveBytes(as_Password, 16, 10000, Security.Cryptography.HashAlgorithmName.SHA256),
                New Security.Cryptography.Rfc2898DeriveBytes(as_Password, Convert.FromBase64String(as_Salt), 10000, Security.Cryptography.HashAlgorithmName.SHA256))
            Return Convert.ToBase64String(lo_Hash.Salt) & "$" & Convert.ToBase64String(lo_Hash.GetBytes(32))
        End Using
    End Function

    ''' <summary>True when the password fits the stored one; one stored before hashing is compared as it stands.</summary>
    Public Function gf_IsPassword(ByVal as_Password As String, ByVal as_Stored As String) As Boolean
        Dim ls_Parts() As String = as_Stored.Split("$"c)
        If ls_Parts.Length = 2 AndAlso ls_Parts(0).Length = 24 AndAlso ls_Parts(1).Length = 44 Then Return gf_HashPassword(as_Password, ls_Parts(0)) = as_Stored
        Return as_Password = as_Stored
    End Function

    ''' <summary>Drops the row whose ID is al_ID from a search field list.</summary>
    Public Sub gp_RemoveRow_SearchCombo(ByVal ao_Table As DataTable, ByVal al_ID As Long)
        For Each lo_Row As DataRow In ao_Table.Select("ID = '" & al_ID & "'")
            ao_Table.Rows.Remove(lo_Row)
        Next
    End Sub

    ''' <summary>A maximised window shows its title in its own header, so its caption stays blank.</summary>
    Public Sub gp_SetFormTitle(ByVal ao_Form As Form, ByVal as_Title As String)
        ao_Form.Text = If(ao_Form.WindowState = FormWindowState.Maximized, "", as_Title)
    End Sub

#Region "Settings"

    ''' <summary>A value of the settings file ComplaintTracker.ini (key=value lines) beside the program.</summary>
    Private Function wf_ReadINI(ByVal as_Key As String) As String
        For Each ls_Line As String In IO.File.ReadAllLines(IO.Path.Combine(sl_ApplicationPath, "ComplaintTracker.ini"))
            Dim li_Equals As Integer = ls_Line.IndexOf("="c)
            If li_Equals > 0 AndAlso Trim(ls_Line.Substring(0, li_Equals)) = as_Key Then Return Trim(ls_Line.Substring(li_Equals + 1))
        Next
        Return ""
    End Function

    ''' <summary>The database file, under the program's folder.</summary>
    Public Function wf_ReadINI_DBPath() As String
        Return sl_ApplicationPath & "\" & wf_ReadINI("DBPath")
    End Function

    Public Function wf_ReadINI_SQLServer() As String
        Return wf_ReadINI("SQLServer")
    End Function

    Public Function wf_ReadINI_SQLDBName() As String
        Return wf_ReadINI("SQLDBName")
    End Function

    Public Function wf_ReadINI_SQLUserID() As String
        Return wf_ReadINI("SQLUserID")
    End Function

    Public Function wf_ReadINI_SQLPassword() As String
        Return wf_ReadINI("SQLPassword")
    End Function

#End Region

End Module
