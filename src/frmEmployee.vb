' Declares part of a Windows Forms form that also implements ComplaintTracker.IMaster. It holds
' the form's designer-created controls and a few Long and Boolean state fields, and it releases
' its component container when the form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements ComplaintTracker.IMaster

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws, so the
        ' form's own resources are still released.
        Try
            ' Only an explicit dispose releases the managed components; a finalizer call passes
            ' False and skips them.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other code attach handlers to these controls with Handles clauses, and
    ''' Friend makes them reachable anywhere in the assembly.
    ''' </summary>
    Friend WithEvents cboSearchText As System.Windows.Forms.ComboBox
    Friend WithEvents lblByDropdown As System.Windows.Forms.Label
    Friend WithEvents lblByText As System.Windows.Forms.Label
    Friend WithEvents lblEmployeeList As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblComplaints As System.Windows.Forms.Label
    Friend WithEvents chkEmpMail As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmpSMS As System.Windows.Forms.CheckBox
    Friend WithEvents txtMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents lblMobileNo As System.Windows.Forms.Label
    Friend WithEvents chkLogin As System.Windows.Forms.CheckBox
    Friend WithEvents cboShowContract As System.Windows.Forms.ComboBox
    Friend WithEvents cboShowCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents lblShowCustomer As System.Windows.Forms.Label
    Friend WithEvents lblShowContract As System.Windows.Forms.Label
    Friend WithEvents lblMyMenu As System.Windows.Forms.Label
    Friend WithEvents chkHideAssign As System.Windows.Forms.CheckBox
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents tsmiCheckUsers As ToolStripMenuItem
    Friend WithEvents btnEmpID As Button

#Region "Members"

    ''' <summary>
    ''' Holds the current employee ID.
    ''' </summary>
    Public wl_EmpID As Long
    Public wl_DeactivateEmloyeeID As Long
    Private wb_RequiresLogin_DB As Boolean
    ''' <summary>
    ''' A class-level Dim is Private in Visual Basic, so these two flags are visible only inside
    ''' this form.
    ''' </summary>
    Dim wb_cp_Employee_SMS As Boolean
    Dim wb_cp_Employee_Email As Boolean
#End Region
End Class
