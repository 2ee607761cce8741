' Stand-in for Crystal Reports (CrystalDecisions.CrystalReports.Engine, .Shared and
' .Windows.Forms). A report renderer is not rebuilt here: the document keeps what it is given, and
' the viewer shows as plain text the report file's path, the record selection formula and each
' formula field's text. Written from the project's callers.
Namespace CrystalDecisions.Shared

    Public Class ConnectionInfo
        Public Property ServerName As String
        Public Property DatabaseName As String
        Public Property UserID As String
        Public Property Password As String
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    Public Class ParameterValues
        Inherits List(Of ParameterDiscreteValue)
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class FormulaFieldDefinition
        Public Property Text As String
    End Class

    Public Class ParameterFieldDefinition
        Public Property ParameterFieldName As String
        Public Property CurrentValues As New [Shared].ParameterValues

        Public Sub ApplyCurrentValues(ByVal ao_Values As [Shared].ParameterValues)
            CurrentValues = ao_Values
        End Sub
    End Class

    ''' <summary>Named fields of a report; a field is made the first time its name is asked for.</summary>
    Public Class FieldDefinitions(Of T As New)
        Inherits List(Of T)
        Friend ReadOnly Names As New List(Of String)

        Default Public Overloads ReadOnly Property Item(ByVal as_Name As String) As T
            Get
                If Not Names.Contains(as_Name) Then
                    Names.Add(as_Name)
                    Add(New T)
                End If
                Return Me(Names.IndexOf(as_Name))
            End Get
        End Property
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FieldDefinitions(Of FormulaFieldDefinition)
        Public ReadOnly Property ParameterFields As New FieldDefinitions(Of ParameterFieldDefinition)
    End Class

    Public Class Table
        Public Property LogOnInfo As [Shared].TableLogOnInfo

        Public Sub ApplyLogOnInfo(ByVal ao_LogOnInfo As [Shared].TableLogOnInfo)
            ' ApplyLogOnInfo only stores the value here, whereas Crystal Reports uses it to
            ' connect the table.
            LogOnInfo = ao_LogOnInfo
        End Sub
    End Class

    Public Class Database
        ''' <summary>
        ''' Tables is always empty here since Load reads no file, whereas in Crystal Reports it
        ''' holds the loaded report's tables.
        ''' </summary>
        Public ReadOnly Property Tables As New List(Of Table)
    End Class

    Public Class ReportDocument
        Public ReadOnly Property FileName As String
        Public Property RecordSelectionFormula As String
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property Database As New Database

        ''' <summary>Keeps the report file's path; the file itself is not read.</summary>
        Public Sub Load(ByVal as_FileName As String)
            _FileName = as_FileName
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private wo_Source As Object
        Private wo_Text As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both}

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        ''' <summary>
        ''' SelectionFormula and ViewTimeSelectionFormula only store their values here and filter
        ''' nothing, unlike the Crystal Reports viewer.
        ''' </summary>
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String

        Public Sub New()
            Controls.Add(wo_Text)
        End Sub

        ''' <summary>What the viewer shows: the report's path, its selection formula and its formula fields.</summary>
        Public Overrides Property Text As String
            Get
                Return wo_Text.Text
            End Get
            Set(ByVal value As String)
                wo_Text.Text = value
            End Set
        End Property

        Public Property ReportSource As Object
            Get
                Return wo_Source
            End Get
            Set(ByVal value As Object)
                wo_Source = value
                Dim lo_Report As CrystalReports.Engine.ReportDocument = TryCast(value, CrystalReports.Engine.ReportDocument)
                If lo_Report Is Nothing Then
                    Text = ""
                    Exit Property
                End If
                Dim lo_Lines As New List(Of String) From {"Report: " & lo_Report.FileName, "Selection formula: " & lo_Report.RecordSelectionFormula}
                Dim lo_Fields As CrystalReports.Engine.FieldDefinitions(Of CrystalReports.Engine.FormulaFieldDefinition) = lo_Report.DataDefinition.FormulaFields
                For li_Index As Integer = 0 To lo_Fields.Count - 1
                    lo_Lines.Add(lo_Fields.Names(li_Index) & " = " & lo_Fields(li_Index).Text)
                Next
                Text = String.Join(Environment.NewLine, lo_Lines)
            End Set
        End Property
    End Class

End Namespace
