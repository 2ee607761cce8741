''' <summary>
''' The main window: its menu opens each window as a child. A tool is enabled only when the signed-in
''' employee's profile holds a right on its module.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.CT_logo_2024
            ' One Try covers all six calls, so if one throws, the tools after it keep whatever
            ' enabled state they had. Each key must match a tool key in UtmMenu and a Case in
            ' UtmMenu_ToolClick.
            Call wp_SetToolRights("mnuEmployee", eModules.Master_Employee)
            Call wp_SetToolRights("mnuDashboard", eModules.Dashboard_Organisation)
            Call wp_SetToolRights("mnuParameter", eModules.Master_Parameter)
            Call wp_SetToolRights("mnuProfile", eModules.Master_Profile)
            Call wp_SetToolRights("mnuProduct", eModules.Master_Product)
            Call wp_SetToolRights("mnuBrand", eModules.Master_Brand)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetToolRights(ByVal as_Key As String, ByVal ae_Module As eModules)
        Dim lo_Rights As BasCommon.ModuleRights = gf_GetModuleRights(ae_Module)
        ' Any one of the three rights enables the tool: a profile with only Edit on Master_Brand
        ' gets mnuBrand enabled, while all three false disables it.
        UtmMenu.Tools.Item(as_Key).SharedProps.Enabled = lo_Rights.CanAdd Or lo_Rights.CanEdit Or lo_Rights.CanDelete
    End Sub

    Private Sub UtmMenu_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UtmMenu.ToolClick
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Each child's global is passed ByRef, so a window made by wp_ShowChild is written
            ' back to it, and the next click on the same tool focuses that window. The child forms
            ' clear their global in FormClosing, so a closed window is made again. A key not
            ' listed does nothing.
            Select Case e.Tool.Key
                Case "mnuEmployee"
                    wp_ShowChild(objfrmEmployee)
                Case "mnuDashboard"
                    wp_ShowChild(go_frmDash_Org_Lite)
                Case "mnuParameter"
                    wp_ShowChild(ObjectForm.ObjFrmParameter)
                Case "mnuProfile"
                    wp_ShowChild(ObjectForm.ObjFrmProfileRights)
                Case "mnuProduct"
                    wp_ShowChild(objfrmProduct)
                Case "mnuBrand"
                    wp_ShowChild(objfrmBrand)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>Creates the window as a child while its global is Nothing, else focuses the open one.</summary>
    Private Sub wp_ShowChild(Of T As {Form, New})(ByRef ao_Form As T)
        If IsNothing(ao_Form) Then
            ao_Form = New T
            ' Setting MdiParent needs this form to be an MDI container; WinForms throws otherwise.
            ao_Form.MdiParent = Me
            ao_Form.Show()
        Else
            ao_Form.Focus()
        End If
    End Sub

End Class
