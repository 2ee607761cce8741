''' <summary>
''' The signed-in employee and the one open instance of each window. A window sets its own entry
''' back to Nothing when it closes.
''' </summary>
Public Module ObjectForm
    ''' <summary>The signed-in employee's ID.</summary>
    Public gl_EmpID As Long
    Public ow_Main As frmMain
    Public objfrmEmployee As frmEmployee
    Public go_frmDash_Org_Lite As frmDash_Org_Lite
    Public ObjFrmParameter As frmParameter
    Public ObjFrmProfileRights As frmProfileRights
    Public objfrmProduct As frmProduct
    Public objfrmBrand As frmBrand
    Public objfrmActivateEmployee As frmActivateEmployee
    Public objfrmDeactivateEmployee As FrmDeactivateEmployee
End Module
