' Stand-in for the Infragistics WinForms library (Infragistics.Win.Misc): the group box and the
' expandable group box that the forms use. Written from the project's callers.
Namespace Infragistics.Win.Misc

    Public Enum GroupBoxViewStyle
        [Default]
        Office2003
        Office2007
    End Enum

    Public Enum GroupBoxBorderStyle
        [Default]
        Etched
        RoundedSoft
    End Enum

    Public Enum GroupBoxHeaderPosition
        [Default]
    End Enum

    Public Enum GroupBoxHeaderClickAction
        [Default]
        Toggle
        ToggleExpansion
    End Enum

    Public Enum GroupBoxExpansionIndicator
        [Default]
        CheckBox
    End Enum

    ''' <summary>A container that shows its caption.</summary>
    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        ''' <summary>
        ''' These appearance and style properties are kept but never drawn here, and the box paints
        ''' as a plain GroupBox, whereas Infragistics applies them.
        ''' </summary>
        Public Property Appearance As New Appearance
        Public Property ContentAreaAppearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Shadows Property BorderStyle As GroupBoxBorderStyle
        Public Property HeaderBorderStyle As UIElementBorderStyle
        Public Property HeaderPosition As GroupBoxHeaderPosition
        Public Property ViewStyle As GroupBoxViewStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraExpandableGroupBoxPanel
        Inherits Panel
    End Class

    ''' <summary>
    ''' A box with a header. Collapsed it shows only the header; expanded it shows its panel at
    ''' ExpandedSize. A height set while expanded becomes the expanded height. A click on the
    ''' header (not a drag) toggles it.
    ''' </summary>
    Public Class UltraExpandableGroupBox
        Inherits Panel
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 24
        Private wb_Expanded As Boolean = True
        Private wz_ExpandedSize As Size
        Private wp_Down As Point

        Public Property Appearance As New Appearance
        Public Property ContentAreaAppearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property HeaderCollapsedAppearance As New Appearance
        Public Property HeaderExpandedAppearance As New Appearance
        Public Property HeaderHotTrackingAppearance As New Appearance
        Public Property HeaderBorderStyle As UIElementBorderStyle
        Public Property HeaderClickAction As GroupBoxHeaderClickAction
        Public Property ExpansionIndicator As GroupBoxExpansionIndicator
        Public Property ExpansionIndicatorCollapsed As Image
        Public Property ExpansionIndicatorExpanded As Image
        Public Property UseHotTracking As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property ViewStyle As GroupBoxViewStyle

        Public Sub New()
            Padding = New Padding(3, HeaderHeight, 3, 3)
            DoubleBuffered = True
        End Sub

        Public Property ExpandedSize As Size
            Get
                Return wz_ExpandedSize
            End Get
            Set(ByVal value As Size)
                wz_ExpandedSize = value
                If wb_Expanded Then Size = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return wb_Expanded
            End Get
            Set(ByVal value As Boolean)
                If value = wb_Expanded Then Exit Property
                wb_Expanded = value
                For Each lo_Control As Control In Controls
                    lo_Control.Visible = value
                Next
                Height = If(value, wz_ExpandedSize.Height, HeaderHeight)
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            If wb_Expanded Then wz_ExpandedSize = Size
            MyBase.OnSizeChanged(e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            wp_Down = Control.MousePosition
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim lo_Moved As Size = Control.MousePosition - New Size(wp_Down)
            If e.Button = MouseButtons.Left AndAlso e.Y < HeaderHeight AndAlso Math.Abs(lo_Moved.Width) + Math.Abs(lo_Moved.Height) < 4 _
                AndAlso HeaderClickAction <> GroupBoxHeaderClickAction.Default Then
                Expanded = Not Expanded
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Only the expanded and collapsed header back and fore colors are drawn here. Hot
            ' tracking, OS themes and the expansion indicator images are ignored, and the header
            ' has a fixed 24-pixel height, unlike Infragistics, which uses these settings.
            Dim lo_Header As Appearance = If(wb_Expanded, HeaderExpandedAppearance, HeaderCollapsedAppearance)
            Dim lo_Rect As New Rectangle(0, 0, Width - 1, HeaderHeight - 1)
            Using lo_Back As New SolidBrush(If(lo_Header.BackColor.IsEmpty, SystemColors.Control, lo_Header.BackColor))
                e.Graphics.FillRectangle(lo_Back, lo_Rect)
            End Using
            e.Graphics.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
            TextRenderer.DrawText(e.Graphics, If(wb_Expanded, "▾ ", "▸ ") & Text, Font, lo_Rect, _
                If(lo_Header.ForeColor.IsEmpty, ForeColor, lo_Header.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
