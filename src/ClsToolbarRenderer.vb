''' <summary>Renders the windows' tool strips flat, without the border line under them.</summary>
Public Class ClsToolbarRenderer
    Inherits ToolStripSystemRenderer

    Protected Overrides Sub OnRenderToolStripBorder(ByVal e As ToolStripRenderEventArgs)
    End Sub

End Class
