' Stand-in for the DotNetBar control library (only what this program calls): tab controls.
' The tab strip is a ToolStrip with one button per tab; the selected tab's AttachedControl panel is shown.
Namespace DevComponents.DotNetBar

    Public Class TabItem
        Inherits BaseItem
        Public Property AttachedControl As Control

        Public Sub New(Optional container As IContainer = Nothing)
            MyBase.New(New ToolStripButton)
            container?.Add(Me)
        End Sub

        ''' <summary>A click on the tab selects it, then raises Click.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            Dim owner = TryCast(TSI.Owner?.Parent, TabControl)
            If owner IsNot Nothing Then owner.SelectedTabIndex = owner.Tabs.IndexOf(Me)
            MyBase.OnClick(e)
        End Sub
    End Class

    Public Class SuperTabItem
        Inherits TabItem
        Public Property GlobalItem As Boolean
    End Class

    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly Strip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Public ReadOnly Property Tabs As ItemCollection
        Public Property SelectedTabFont As Font
        ''' <summary>
        ''' CanReorderTabs, and ReorderTabsEnabled in SuperTabControl, are only stored. The tab
        ''' buttons here cannot be dragged into a new order as DotNetBar allows.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property TabLayoutType As eTabLayoutType
        Protected NormalTabFont As Font
        Private _selected As Integer

        Public Sub New()
            Tabs = New ItemCollection(Strip.Items, True)
            Controls.Add(Strip)
        End Sub

        Public Property SelectedTabIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                _selected = value
                ShowSelected()
            End Set
        End Property

        Protected Sub ShowSelected()
            For i = 0 To Tabs.Count - 1
                Dim tab = CType(Tabs(i), TabItem), button = CType(tab.TSI, ToolStripButton), isSelected = (i = _selected)
                button.Checked = isSelected
                button.Font = If(isSelected AndAlso SelectedTabFont IsNot Nothing, SelectedTabFont, If(NormalTabFont, Font))
                If tab.AttachedControl Is Nothing Then Continue For
                tab.AttachedControl.Visible = isSelected
                If isSelected Then tab.AttachedControl.BringToFront()
            Next
        End Sub

        ''' <summary>Panels fill the space below the strip: the strip must be docked first, i.e. last in z-order.</summary>
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot Strip Then Strip.SendToBack()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ShowSelected()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowSelected()
        End Sub
    End Class

    Public Class SuperTabControl
        Inherits TabControl
        ''' <summary>Close and menu boxes of the strip; kept, not drawn.</summary>
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabHorizontalSpacing As Integer
        Public Property TabVerticalSpacing As Integer

        Public Property TabFont As Font
            Get
                Return NormalTabFont
            End Get
            Set(value As Font)
                NormalTabFont = value
                ShowSelected()
            End Set
        End Property
    End Class

    Public Class SuperTabControlBox
        Inherits ButtonItem
        Public ReadOnly Property CloseBox As New ButtonItem
        Public ReadOnly Property MenuBox As New ButtonItem
    End Class

    Public Class TabControlPanel
        Inherits PanelEx
        Public Property TabItem As TabItem
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel
        Public Property TabItem As SuperTabItem
    End Class

End Namespace
