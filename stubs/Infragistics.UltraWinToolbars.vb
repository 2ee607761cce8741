' Stand-in for the Infragistics WinForms library (Infragistics.Win.UltraWinToolbars): a toolbars
' manager that shows its tools as a menu on the form it docks in. Caption and Enabled show in that
' menu, and ToolClick tells which tool was clicked. Written from the project's callers.
Namespace Infragistics.Win.UltraWinToolbars

    Public Class SharedProps
        Friend wo_Item As New ToolStripMenuItem

        Public Property Caption As String
            Get
                Return wo_Item.Text
            End Get
            Set(ByVal value As String)
                wo_Item.Text = value
            End Set
        End Property

        Private wb_Enabled As Boolean = True

        ' The tool's own state, whatever the state of the window that shows it.
        Public Property Enabled As Boolean
            Get
                Return wb_Enabled
            End Get
            Set(ByVal value As Boolean)
                wb_Enabled = value
                wo_Item.Enabled = value
            End Set
        End Property
    End Class

    Public Class ButtonTool
        Public ReadOnly Property Key As String
        Public ReadOnly Property SharedProps As New SharedProps

        Public Sub New(ByVal as_Key As String)
            Key = as_Key
            SharedProps.wo_Item.Name = as_Key
        End Sub
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs

        Public ReadOnly Property Tool As ButtonTool

        Public Sub New(ByVal ao_Tool As ButtonTool)
            Tool = ao_Tool
        End Sub
    End Class

    Public Class ToolsCollection
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, ButtonTool)
        Private wo_Owner As UltraToolbarsManager

        Friend Sub New(ByVal ao_Owner As UltraToolbarsManager)
            wo_Owner = ao_Owner
        End Sub

        Protected Overrides Function GetKeyForItem(ByVal ao_Tool As ButtonTool) As String
            Return ao_Tool.Key
        End Function

        Protected Overrides Sub InsertItem(ByVal al_Index As Integer, ByVal ao_Tool As ButtonTool)
            MyBase.InsertItem(al_Index, ao_Tool)
            wo_Owner.wp_AddTool(ao_Tool)
        End Sub

        Public Sub AddRange(ByVal ao_Tools() As ButtonTool)
            For Each lo_Tool As ButtonTool In ao_Tools
                Add(lo_Tool)
            Next
        End Sub
    End Class

    Public Class UltraToolbarsManager
        Inherits Component

        Private wo_Menu As New MenuStrip
        Public ReadOnly Property Tools As ToolsCollection
        Public Event ToolClick As EventHandler(Of ToolClickEventArgs)

        Public Sub New(ByVal ao_Container As IContainer)
            Tools = New ToolsCollection(Me)
            ao_Container.Add(Me)
        End Sub

        ''' <summary>The form whose top the menu docks to.</summary>
        Public Property DockWithinContainer As Control
            Get
                Return wo_Menu.Parent
            End Get
            Set(ByVal value As Control)
                value.Controls.Add(wo_Menu)
            End Set
        End Property

        Friend Sub wp_AddTool(ByVal ao_Tool As ButtonTool)
            wo_Menu.Items.Add(ao_Tool.SharedProps.wo_Item)
            AddHandler ao_Tool.SharedProps.wo_Item.Click, Sub() RaiseEvent ToolClick(Me, New ToolClickEventArgs(ao_Tool))
        End Sub
    End Class

End Namespace
