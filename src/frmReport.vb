' Shows a Crystal Reports file in a viewer window, filling report header formula fields from
' values the caller supplies. Callers set ReportName, Title, SelectionFormula and the pRt
' properties before the form loads, because the Load handler reads them right away and passes them
' to ViewReport. ViewReport uses license and edition globals to choose between a server database
' read from INI settings and a file database whose folder also holds the reports. It then applies
' one logon to every table in the report, sets the header formula text, and binds the result to
' the viewer. Pressing Escape asks for confirmation before the window closes.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' Window     :   frmReport to Print Report
''' </summary>
Public Class frmReport
    Implements IMaster

    Public wl_ID As Long

    Dim sl_ReportName As String
    ''' <summary>
    ''' Holds only the report's file name. ViewReport joins it to an RPT folder path and also
    ''' matches it against fixed slip names to decide which formula fields to fill.
    ''' </summary>
    Public Property ReportName() As String
        Get
            Return sl_ReportName
        End Get
        Set(ByVal value As String)
            sl_ReportName = value
        End Set
    End Property


    Dim sl_SelectionFormula As String
    ''' <summary>
    ''' Record selection formula that is passed to ViewReport on load. It is applied only when it is
    ''' not empty, so an empty value shows every record.
    ''' </summary>
    Public Property SelectionFormula() As String
        Get
            Return sl_SelectionFormula
        End Get
        Set(ByVal value As String)
            sl_SelectionFormula = value
        End Set
    End Property


    Dim sl_Title As String
    ''' <summary>
    ''' Used as the window caption when the form loads.
    ''' </summary>
    Public Property Title() As String
        Get
            Return sl_Title
        End Get
        Set(ByVal value As String)
            sl_Title = value
        End Set
    End Property

    Dim ws_rtName As String
    ''' <summary>
    ''' The four pRt values are written into report formula fields as quoted string literals by
    ''' ViewReport.
    ''' </summary>
    Public Property pRtName() As String
        Get
            Return ws_rtName
        End Get
        Set(ByVal Value As String)
            ws_rtName = Value
        End Set
    End Property

    Dim ws_rtAddress As String
    Public Property pRtAddress() As String
        Get
            Return ws_rtAddress
        End Get
        Set(ByVal Value As String)
            ws_rtAddress = Value
        End Set
    End Property

    Dim ws_rtContact As String
    Public Property pRtContact() As String
        Get
            Return ws_rtContact
        End Get
        Set(ByVal Value As String)
            ws_rtContact = Value
        End Set
    End Property

    Dim ws_rtTaxNo As String
    Public Property pRtTaxNo() As String
        Get
            Return ws_rtTaxNo
        End Get
        Set(ByVal Value As String)
            ws_rtTaxNo = Value
        End Set
    End Property

#Region " Interface Functions & Procedures "

    ''' <summary>
    ''' The members of this region exist only to satisfy IMaster. They have no bodies because the
    ''' form only displays a report.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill

    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub

#End Region

    ''' <summary>
    ''' Runs ViewReport once at load, so every report property must already be set. Any error is
    ''' shown in a message box, and the cursor is restored afterwards.
    ''' </summary>
    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Icon = My.Resources.CT_logo_2024
            Me.Text = Title


            ViewReport(SelectionFormula)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Builds a new ReportDocument on each call, loads the file and connects its tables, then hands
    ''' it to crvReport. Errors are reported together with the path that was attempted.
    ''' </summary>
    Private Sub ViewReport(Optional ByVal sSelectionFormula As String = "", Optional ByVal param As String = "")
        Me.Cursor = Cursors.WaitCursor
        Dim sReport As New ReportDocument
        Dim logOnInfo As New TableLogOnInfo
        Dim params As String()
        Dim i As Integer, p As Integer

        Dim pv As New ParameterDiscreteValue
        Dim CV As ParameterValues
        Dim atParam As String()
        Dim RptPath As String = ""

        Try
            'Const formula as Parameter
            If p = 1 Then
                If InStr(sReport.DataDefinition.ParameterFields(0).ParameterFieldName, ".", vbTextCompare) > 0 Then p = 0
            End If

            'Prepare report
            If p > 0 And Trim(param) <> "" Then

                params = param.Split("&")

                For i = 0 To UBound(params)

                    If InStr(params(i), "=", vbBinaryCompare) > 0 Then

                        atParam = params(i).Split("=")

                        pv.Value = atParam(1)
                        CV = sReport.DataDefinition.ParameterFields(atParam(0)).CurrentValues
                        CV.Add(pv)

                        sReport.DataDefinition.ParameterFields(atParam(0)).ApplyCurrentValues(CV)

                    End If

                Next
            End If

            ' For these license or edition values, the server, database, user and password all
            ' come from INI settings. Reports are loaded from the RPT folder under the application
            ' path.
            If lg_LicenseType = 3 Or lg_Edition = 6 Or lg_Edition = 5 Then
                logOnInfo.ConnectionInfo.ServerName = wf_ReadINI_SQLServer()
                logOnInfo.ConnectionInfo.DatabaseName = wf_ReadINI_SQLDBName()
                logOnInfo.ConnectionInfo.UserID = wf_ReadINI_SQLUserID()
                logOnInfo.ConnectionInfo.Password = wf_ReadINI_SQLPassword()

                RptPath = sl_ApplicationPath & "\RPT\" & ReportName

                sReport.Load(RptPath)

            Else
                logOnInfo.ConnectionInfo.Password = "<database-password>"
                logOnInfo.ConnectionInfo.ServerName = wf_ReadINI_DBPath()
                logOnInfo.ConnectionInfo.DatabaseName = wf_ReadINI_DBPath()

                ' The report folder is derived from the database file path. For example,
                ' C:\App\DB\ComplaintTracker.mdb is lowercased and the \db\complainttracker.mdb
                ' ending is removed, giving c:\app\RPT\ plus ReportName. If the path ends in any
                ' other way, nothing is removed.
                RptPath = wf_ReadINI_DBPath()
                RptPath = LCase(RptPath)
                RptPath = RptPath.Replace("\db\complainttracker.mdb", "")

                RptPath = RptPath & "\RPT\" & ReportName

                sReport.Load(RptPath)
            End If


            ' The logon must be applied to every table after Load. Without it, the report would
            ' try to use the connection stored in the file.
            For p = 0 To sReport.Database.Tables.Count - 1
                sReport.Database.Tables(p).ApplyLogOnInfo(logOnInfo)
            Next p

            ' The slip reports listed here receive only the name field. Every other report also
            ' receives the address, contact and tax number fields.
            Select Case ReportName

                Case "CT_ComplaintSlip_Access.rpt", "CT_Pro_ComplaintSlip_Access.rpt", "CT_Pro_ComplaintSlip_SQL.rpt", "CT_Pre_ComplaintSlip_SQL.rpt", "CT_Ent_ComplaintSlip_SQL.rpt"

                    ' Single quotes are doubled and the value is wrapped in quotes to form a
                    ' report string literal; for example, Joe's Shop becomes 'Joe''s Shop'.
                    sReport.DataDefinition.FormulaFields("ff_rtName").Text = "'" & Replace(pRtName, "'", "''") & "'"

                Case Else

                    sReport.DataDefinition.FormulaFields("ff_rtName").Text = "'" & Replace(pRtName, "'", "''") & "'"
                    sReport.DataDefinition.FormulaFields("ff_rtAddress").Text = "'" & Replace(pRtAddress, "'", "''") & "'"
                    sReport.DataDefinition.FormulaFields("ff_rtContact").Text = "'" & Replace(pRtContact, "'", "''") & "'"
                    sReport.DataDefinition.FormulaFields("ff_rtTaxNumber").Text = "'" & Replace(pRtTaxNo, "'", "''") & "'"

            End Select

            If Len(sSelectionFormula) > 0 Then
                sReport.RecordSelectionFormula = sSelectionFormula
            End If

            ' The viewer source is reset before the new document is assigned.
            crvReport.ReportSource = Nothing
            crvReport.ReportSource = sReport

            crvReport.Show()

            logOnInfo = Nothing

        Catch ex As Exception
            ' The report path is added to the message so a failed load shows which file was
            ' attempted.
            MsgBox(ex.Message & ControlChars.CrLf & RptPath, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' The window is maximized once the viewer control has loaded.
    ''' </summary>
    Private Sub crvReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crvReport.Load

        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub frmReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim lResponce As Long

        Try

            ' Only the Escape key is handled, and the window closes only if the user answers Yes.
            If e.KeyValue = Keys.Escape Then

                lResponce = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ComplaintTracker")

                Select Case lResponce

                    Case MsgBoxResult.Yes

                        wp_Close()

                End Select

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

    End Sub

    Private Sub wp_Close()

        Try

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ComplaintTracker")
        End Try

    End Sub


End Class
