' Stand-in for the Infragistics WinForms library (Infragistics.Win.UltraWinGrid): a grid that shows
' the rows and columns of its DataSource. Column width and cell font size act on the shown
' columns; the other layout settings are stored. Written from the project's callers.
Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' Imitates the grid on a DataGridView that the constructor makes read-only, with no add row or
    ''' row headers. DisplayLayout holds one band, and its Columns indexer wraps the DataGridView
    ''' column at that position. Each wrapper is cached per column, so the handler that turns a
    ''' CellAppearance font size into that column's cell font is attached once, however often
    ''' callers index it.
    ''' </summary>
    Public Enum CellHottrackInvalidationStyle
        [Default]
        Never
    End Enum

    Public Enum ViewStyleBand
        [Default]
        OutlookGroupBy
    End Enum

    Public Enum SelectType
        [Default]
        None
    End Enum

    Public Enum ScrollStyle
        [Default]
        Immediate
    End Enum

    Public Enum ScrollBounds
        [Default]
        ScrollToFill
    End Enum

    Public Enum HeaderClickAction
        [Default]
        SortMulti
    End Enum

    Public Enum CellClickAction
        [Default]
        EditAndSelectText
        RowSelect
    End Enum

    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As New Appearance
        Public Property ActiveRowAppearance As New Appearance
        Public Property CardAreaAppearance As New Appearance
        Public Property CellAppearance As New Appearance
        Public Property FixedCellAppearance As New Appearance
        Public Property FixedRowAppearance As New Appearance
        Public Property FixedRowCellAppearance As New Appearance
        Public Property GroupByRowAppearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property HotTrackCellAppearance As New Appearance
        Public Property HotTrackRowCellAppearance As New Appearance
        Public Property RowAppearance As New Appearance
        Public Property TemplateAddRowAppearance As New Appearance
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property DefaultRowHeight As Integer
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeRow As SelectType
    End Class

    Public Class GroupByBox
        Public Property Appearance As New Appearance
        Public Property BandLabelAppearance As New Appearance
        Public Property PromptAppearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property Hidden As Boolean
    End Class

    ''' <summary>One shown column; its width and its cell font size act on the grid.</summary>
    Public Class UltraGridColumn
        Private wo_Column As DataGridViewColumn

        Public ReadOnly Property CellAppearance As New Appearance

        Friend Sub New(ByVal ao_Column As DataGridViewColumn)
            wo_Column = ao_Column
            AddHandler CellAppearance.FontData.Changed, AddressOf wp_FontChanged
        End Sub

        Public Property Width As Integer
            Get
                Return wo_Column.Width
            End Get
            Set(ByVal value As Integer)
                wo_Column.Width = value
            End Set
        End Property

        Private Sub wp_FontChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim lo_Font As Font = If(wo_Column.DataGridView.DefaultCellStyle.Font, Control.DefaultFont)
            ' Only the size is applied, on the grid's font family; FontData.Name and Bold are
            ' ignored here, while the real grid applies them.
            wo_Column.DefaultCellStyle.Font = New Font(lo_Font.FontFamily, CellAppearance.FontData.SizeInPoints)
        End Sub
    End Class

    Public Class UltraGridBand
        Private wo_Grid As UltraGrid
        Private wo_Columns As New Dictionary(Of DataGridViewColumn, UltraGridColumn)

        Public Property Override As New UltraGridOverride
        Public Property GroupHeadersVisible As Boolean

        Friend Sub New(ByVal ao_Grid As UltraGrid)
            wo_Grid = ao_Grid
        End Sub

        Public ReadOnly Property Columns(ByVal al_Index As Integer) As UltraGridColumn
            Get
                Dim lo_Column As DataGridViewColumn = wo_Grid.Columns(al_Index)
                If Not wo_Columns.ContainsKey(lo_Column) Then wo_Columns(lo_Column) = New UltraGridColumn(lo_Column)
                Return wo_Columns(lo_Column)
            End Get
        End Property
    End Class

    Public Class UltraGridLayout
        Private wo_Band As UltraGridBand

        Public Property Appearance As New Appearance
        Public Property Override As New UltraGridOverride
        Public Property GroupByBox As New GroupByBox
        Public Property ScrollBarLook As New UltraWinScrollBar.ScrollBarLook
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property CellHottrackInvalidationStyle As CellHottrackInvalidationStyle
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand

        Friend Sub New(ByVal ao_Grid As UltraGrid)
            wo_Band = New UltraGridBand(ao_Grid)
        End Sub

        ''' <summary>The grid shows one band: the rows of its DataSource.</summary>
        Public ReadOnly Property Bands(ByVal al_Index As Integer) As UltraGridBand
            Get
                ' Any index but 0 throws here, whereas the real grid gives one band for each level
                ' of hierarchical data.
                If al_Index <> 0 Then Throw New ArgumentOutOfRangeException(NameOf(al_Index))
                Return wo_Band
            End Get
        End Property
    End Class

    Public Class UltraGrid
        Inherits DataGridView

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public Property UseFlatMode As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            Me.ReadOnly = True
            AllowUserToAddRows = False
            RowHeadersVisible = False
            BackgroundColor = Color.White
        End Sub
    End Class

End Namespace
