' Stand-in for the DotNetBar control library (only what this program calls): bars and their items.
' A Bar hosts a MenuStrip; every item wraps one ToolStripItem, so the strip draws it and reports its clicks.
Namespace DevComponents.DotNetBar

    Public Class BaseItem
        Inherits Component
        Public Event Click As EventHandler
        Friend ReadOnly TSI As ToolStripItem
        Friend OnBar As Boolean
        Private Holder As ToolStripItemCollection, Sep As ToolStripSeparator
        Private _group As Boolean, _visible As Boolean = True

        Protected Sub New(item As ToolStripItem)
            TSI = item
            AddHandler item.Click, Sub(s, e) OnClick(e)
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Public Property Name As String

        Public Overridable Property Text As String
            Get
                Return TSI.Text
            End Get
            Set(value As String)
                TSI.Text = value
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return TSI.Enabled
            End Get
            Set(value As Boolean)
                TSI.Enabled = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                TSI.Visible = value
                PlaceSeparator()
            End Set
        End Property

        ''' <summary>Draws a separator before the item.</summary>
        Public Property BeginGroup As Boolean
            Get
                Return _group
            End Get
            Set(value As Boolean)
                _group = value
                PlaceSeparator()
            End Set
        End Property

        Friend Sub PlaceIn(items As ToolStripItemCollection, bar As Boolean)
            Holder = items
            OnBar = bar
            items.Add(TSI)
            PlaceSeparator()
            Restyle()
        End Sub

        Friend Overridable Sub Restyle()
        End Sub

        Private Sub PlaceSeparator()
            If Holder Is Nothing Then Return
            If _group AndAlso Sep Is Nothing Then Sep = New ToolStripSeparator
            If Sep Is Nothing Then Return
            If _group AndAlso Not Holder.Contains(Sep) Then Holder.Insert(Holder.IndexOf(TSI), Sep)
            If Not _group AndAlso Holder.Contains(Sep) Then Holder.Remove(Sep)
            Sep.Visible = _visible
        End Sub
    End Class

    ''' <summary>Items of a bar or sub-items of a ButtonItem; adding one puts its ToolStripItem on the strip.</summary>
    Public Class ItemCollection
        Inherits Collection(Of BaseItem)
        Private ReadOnly Target As ToolStripItemCollection, OnBar As Boolean

        Friend Sub New(target As ToolStripItemCollection, onBar As Boolean)
            Me.Target = target
            Me.OnBar = onBar
        End Sub

        ''' <summary>
        ''' Only insertion reaches the strip. Remove and Clear are not overridden, so a removed
        ''' item's ToolStripItem stays on the bar, whereas in DotNetBar a removed item leaves the
        ''' bar.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            item.PlaceIn(Target, OnBar)
        End Sub

        Public Sub AddRange(items As BaseItem())
            For Each one In items
                Add(one)
            Next
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Public ReadOnly Property SubItems As ItemCollection
        Public Property AutoCheckOnClick As Boolean
        ''' <summary>
        ''' AutoExpandOnClick is only stored. A ToolStripMenuItem opens its sub-items on every
        ''' click, whereas DotNetBar opens them on a click only when this is True.
        ''' </summary>
        Public Property AutoExpandOnClick As Boolean
        Public Property ShowSubItems As Boolean = True

        Public Sub New()
            MyBase.New(New ToolStripMenuItem)
            SubItems = New ItemCollection(Menu.DropDownItems, False)
        End Sub

        Private ReadOnly Property Menu As ToolStripMenuItem
            Get
                Return CType(TSI, ToolStripMenuItem)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return Menu.Checked
            End Get
            Set(value As Boolean)
                Menu.Checked = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return Menu.Image
            End Get
            Set(value As Image)
                Menu.Image = value
                Restyle()
            End Set
        End Property

        ''' <summary>On the bar itself a button with an image shows only the image (its text becomes the tooltip).</summary>
        Friend Overrides Sub Restyle()
            Dim imageOnly As Boolean = OnBar AndAlso Menu.Image IsNot Nothing
            Menu.DisplayStyle = If(imageOnly, ToolStripItemDisplayStyle.Image, ToolStripItemDisplayStyle.ImageAndText)
            Menu.ToolTipText = If(imageOnly, Menu.Text, Nothing)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If AutoCheckOnClick Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Public Property BorderType As eBorderType

        Public Sub New()
            MyBase.New(New ToolStripLabel)
        End Sub

        Public Property BackColor As Color
            Get
                Return TSI.BackColor
            End Get
            Set(value As Color)
                TSI.BackColor = value
            End Set
        End Property
    End Class

    Public Class CheckBoxItem
        Inherits BaseItem
        ''' <summary>
        ''' CheckBoxStyle is only stored, so a RadioButton-style item does not uncheck its
        ''' neighbours here, whereas DotNetBar treats such items as one radio group. CheckBoxX in
        ''' this stub does uncheck the other boxes of its Parent.
        ''' </summary>
        Public Property CheckBoxStyle As eCheckBoxStyle
        Private ReadOnly Box As CheckBox

        Public Sub New()
            MyBase.New(New ToolStripControlHost(New CheckBox With {.AutoSize = True}))
            Box = CType(CType(TSI, ToolStripControlHost).Control, CheckBox)
        End Sub

        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
                TSI.AutoSize = False
                TSI.Size = Box.GetPreferredSize(Size.Empty)
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return Box.Checked
            End Get
            Set(value As Boolean)
                Box.Checked = value
            End Set
        End Property

        Public Property AutoCheck As Boolean
            Get
                Return Box.AutoCheck
            End Get
            Set(value As Boolean)
                Box.AutoCheck = value
            End Set
        End Property
    End Class

    Public Class TextBoxItem
        Inherits BaseItem
        Public Property WatermarkColor As Color

        Public Sub New()
            MyBase.New(New ToolStripTextBox)
        End Sub

        Friend ReadOnly Property Box As TextBox
            Get
                Return CType(TSI, ToolStripTextBox).TextBox
            End Get
        End Property

        Public Property AccessibleName As String
            Get
                Return TSI.AccessibleName
            End Get
            Set(value As String)
                TSI.AccessibleName = value
            End Set
        End Property

        Public Property TextAlign As HorizontalAlignment
            Get
                Return Box.TextAlign
            End Get
            Set(value As HorizontalAlignment)
                Box.TextAlign = value
            End Set
        End Property

        Public Property TextBoxWidth As Integer
            Get
                Return TSI.Width
            End Get
            Set(value As Integer)
                TSI.AutoSize = False
                TSI.Width = value
            End Set
        End Property
    End Class

    ''' <summary>Menu bar, tool bar or status bar: a MenuStrip showing Items.</summary>
    Public Class Bar
        Inherits Control
        Implements ISupportInitialize
        Protected Friend ReadOnly Strip As New MenuStrip With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Items As ItemCollection
        Public Property AlwaysDisplayDockTab As Boolean
        Public Property AntiAlias As Boolean
        ''' <summary>
        ''' BarType is only stored. Menu bars, tool bars and status bars are all the same MenuStrip
        ''' here, without the separate look DotNetBar gives each.
        ''' </summary>
        Public Property BarType As eBarType
        Public Property CanDockTop As Boolean = True
        Public Property DockSide As eDockSide
        Public Property ItemSpacing As Integer
        Public Property RoundCorners As Boolean = True
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            Items = New ItemCollection(Strip.Items, True)
            Controls.Add(Strip)
        End Sub

        ''' <summary>A ToolStrip keeps its own font; the bar hands its font on.</summary>
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Strip.Font = Font
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A bar whose buttons move, add and delete rows of BindingSource and whose labels show where it stands.</summary>
    Public Class BindingNavigatorEx
        Inherits Bar
        Private _source As BindingSource, _position As TextBoxItem
        Public Property MoveFirstButton As ButtonItem
        Public Property MovePreviousButton As ButtonItem
        Public Property MoveNextButton As ButtonItem
        Public Property MoveLastButton As ButtonItem
        Public Property AddNewRecordButton As ButtonItem
        Public Property DeleteButton As ButtonItem
        Public Property CountLabel As LabelItem
        Public Property CountLabelFormat As String = "of {0}"

        ''' <summary>The container is not needed: the navigator is disposed with the form's controls.</summary>
        Public Sub New(container As IContainer)
            AddHandler Strip.ItemClicked, AddressOf ItemClicked
        End Sub

        Public Property BindingSource As BindingSource
            Get
                Return _source
            End Get
            Set(value As BindingSource)
                If _source IsNot Nothing Then
                    RemoveHandler _source.ListChanged, AddressOf ShowPosition
                    RemoveHandler _source.PositionChanged, AddressOf ShowPosition
                End If
                _source = value
                If value IsNot Nothing Then
                    AddHandler value.ListChanged, AddressOf ShowPosition
                    AddHandler value.PositionChanged, AddressOf ShowPosition
                End If
                ShowPosition(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Shows the position; a number typed into it and Enter moves there.</summary>
        Public Property PositionTextBox As TextBoxItem
            Get
                Return _position
            End Get
            Set(value As TextBoxItem)
                _position = value
                AddHandler value.Box.KeyDown, AddressOf PositionKeyDown
                ShowPosition(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub PositionKeyDown(sender As Object, e As KeyEventArgs)
            Dim n As Integer
            If e.KeyCode <> Keys.Enter OrElse _source Is Nothing Then Return
            If Integer.TryParse(_position.Text, n) Then _source.Position = n - 1
            ShowPosition(Me, EventArgs.Empty)
            e.SuppressKeyPress = True
        End Sub

        Private Sub ShowPosition(sender As Object, e As EventArgs)
            If _source Is Nothing Then Return
            If _position IsNot Nothing Then _position.Text = (_source.Position + 1).ToString
            If CountLabel IsNot Nothing Then CountLabel.Text = String.Format(CountLabelFormat, _source.Count)
        End Sub

        Private Sub ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)
            Dim item As ToolStripItem = e.ClickedItem
            If _source Is Nothing Then Return
            If item Is MoveFirstButton?.TSI Then _source.MoveFirst()
            If item Is MovePreviousButton?.TSI Then _source.MovePrevious()
            If item Is MoveNextButton?.TSI Then _source.MoveNext()
            If item Is MoveLastButton?.TSI Then _source.MoveLast()
            If item Is AddNewRecordButton?.TSI Then _source.Position = _source.IndexOf(_source.AddNew())
            If item Is DeleteButton?.TSI AndAlso _source.Count > 0 Then _source.RemoveCurrent()
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors

    Public Class ComboItem
        Public Property Text As String

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
