' Stand-in for the Infragistics WinForms library (Infragistics.Win.UltraWinTabControl and
' UltraWinTabs): a tab control that draws a header per visible tab and shows the selected tab's
' page. Written from the project's callers.
Namespace Infragistics.Win.UltraWinTabs

    Public Enum TabOrientation
        [Default]
        TopLeft
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum UltraTabControlStyle
        [Default]
    End Enum

    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Tab As UltraTab

        Public Sub New(ByVal ao_Tab As UltraTab)
            Tab = ao_Tab
        End Sub
    End Class

    Public Class UltraTab
        Private wb_Visible As Boolean = True
        Friend wo_Owner As UltraTabControl

        Public Property Key As String
        Public Property Text As String
        Public Property FixedWidth As Integer
        Public Property TabPage As UltraTabPageControl
        Public Property HotTrackAppearance As New Appearance

        Public Property Selected As Boolean
            Get
                Return wo_Owner IsNot Nothing AndAlso wo_Owner.SelectedTab Is Me
            End Get
            Set(ByVal value As Boolean)
                If value Then wo_Owner.SelectedTab = Me
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return wb_Visible
            End Get
            Set(ByVal value As Boolean)
                wb_Visible = value
                If wo_Owner IsNot Nothing Then wo_Owner.wp_Layout()
            End Set
        End Property
    End Class

    ''' <summary>Tabs found by position or by Key.</summary>
    Public Class UltraTabsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraTab)
        Private wo_Owner As UltraTabControl

        Friend Sub New(ByVal ao_Owner As UltraTabControl)
            wo_Owner = ao_Owner
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal as_Key As String) As UltraTab
            Get
                For Each lo_Tab As UltraTab In Me
                    If lo_Tab.Key = as_Key Then Return lo_Tab
                Next
                Throw New KeyNotFoundException("Key not found: " & as_Key)
            End Get
        End Property

        Public Sub AddRange(ByVal ao_Tabs() As UltraTab)
            For Each lo_Tab As UltraTab In ao_Tabs
                lo_Tab.wo_Owner = wo_Owner
                Add(lo_Tab)
            Next
            If wo_Owner.SelectedTab Is Nothing AndAlso Count > 0 Then wo_Owner.SelectedTab = Me(0)
            wo_Owner.wp_Layout()
        End Sub
    End Class

    Public Class UltraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 24
        Private wo_Selected As UltraTab

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property ActiveTabAppearance As New Appearance
        Public Property Appearance As New Appearance
        Public Property ClientAreaAppearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
        Public Property SelectedTabAppearance As New Appearance
        Public Property TabHeaderAreaAppearance As New Appearance
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Property Style As UltraTabControlStyle
        Public Property TabOrientation As UltraWinTabs.TabOrientation
        Public Property TabPadding As Size
        Public Property UseHotTracking As DefaultableBoolean
        Public Event SelectedTabChanged As EventHandler(Of SelectedTabChangedEventArgs)

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
            DoubleBuffered = True
        End Sub

        ''' <summary>The same tabs as Tabs; a tab hidden here keeps its place in Tabs.</summary>
        Public ReadOnly Property VisibleTabs As UltraTabsCollection
            Get
                Return Tabs
            End Get
        End Property

        Public Property SelectedTab As UltraTab
            Get
                Return wo_Selected
            End Get
            Set(ByVal value As UltraTab)
                If value Is wo_Selected Then Exit Property
                wo_Selected = value
                wp_Layout()
                RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(value))
            End Set
        End Property

        Private Function wf_HeaderBounds(ByVal ao_Tab As UltraTab) As Rectangle
            Dim ll_Left As Integer = 0
            For Each lo_Tab As UltraTab In Tabs
                If Not lo_Tab.Visible Then Continue For
                ' A header is FixedWidth wide, or its text width plus 20 pixels; TabPadding, Style
                ' and TabOrientation never change this, so headers always run left to right along
                ' the top, unlike the real control, where orientation moves them.
                Dim ll_Width As Integer = If(lo_Tab.FixedWidth > 0, lo_Tab.FixedWidth, TextRenderer.MeasureText(lo_Tab.Text, Font).Width + 20)
                If lo_Tab Is ao_Tab Then Return New Rectangle(ll_Left, 0, ll_Width, HeaderHeight)
                ll_Left += ll_Width
            Next
            Return Rectangle.Empty
        End Function

        Friend Sub wp_Layout()
            For Each lo_Tab As UltraTab In Tabs
                If lo_Tab.TabPage Is Nothing Then Continue For
                lo_Tab.TabPage.Visible = lo_Tab Is wo_Selected AndAlso lo_Tab.Visible
                lo_Tab.TabPage.SetBounds(1, HeaderHeight, Width - 2, Height - HeaderHeight - 1)
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            wp_Layout()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each lo_Tab As UltraTab In Tabs
                If lo_Tab.Visible AndAlso wf_HeaderBounds(lo_Tab).Contains(e.Location) Then lo_Tab.Selected = True
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each lo_Tab As UltraTab In Tabs
                If Not lo_Tab.Visible Then Continue For
                Dim lo_Rect As Rectangle = wf_HeaderBounds(lo_Tab)
                ' The selected tab is drawn with ActiveTabAppearance and every other tab with
                ' Appearance; SelectedTabAppearance, HotTrackAppearance and UseHotTracking are
                ' stored but never drawn, unlike the real control, which applies them.
                Dim lo_Look As Appearance = If(lo_Tab Is wo_Selected, ActiveTabAppearance, Appearance)
                Using lo_Back As New SolidBrush(If(lo_Look.BackColor.IsEmpty, BackColor, lo_Look.BackColor))
                    e.Graphics.FillRectangle(lo_Back, lo_Rect)
                End Using
                e.Graphics.DrawRectangle(Pens.LightGray, lo_Rect.X, lo_Rect.Y, lo_Rect.Width - 1, lo_Rect.Height - 1)
                TextRenderer.DrawText(e.Graphics, lo_Tab.Text, Font, lo_Rect, If(lo_Look.ForeColor.IsEmpty, ForeColor, lo_Look.ForeColor))
            Next
            e.Graphics.DrawRectangle(Pens.LightGray, 0, HeaderHeight - 1, Width - 1, Height - HeaderHeight)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
