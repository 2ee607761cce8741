''' <summary>The start: settings, licence state and database, the sign-in, then the main window.</summary>
Public Module modStart

    Public Sub Main()
        Try
            Application.EnableVisualStyles()
            sl_ApplicationPath = Application.StartupPath
            wp_StartUp()

            ' Cancel in the sign-in window ends the program. The sign-in window is disposed before
            ' the main window runs.
            Dim le_Result As DialogResult
            Using lo_Login As New frmLogin
                le_Result = lo_Login.ShowDialog()
            End Using
            If le_Result = DialogResult.OK Then
                ow_Main = New frmMain
                Application.Run(ow_Main)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
    End Sub

    ''' <summary>
    ''' With no licence key the program is the free Lite edition; nothing changes that. The database
    ''' that the settings name is made on the first start.
    ''' </summary>
    Public Sub wp_StartUp()
        og_License = New GalbetiaKey.LicenseKey
        lg_Edition = 2
        lg_LicenseType = enumLittleLicence.Y
        clsDataStore.Access.CreateDatabase()
    End Sub

End Module
