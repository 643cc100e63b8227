' Stand-in for the DotNetBar control library (only what this program calls): buttons, boxes, labels, panels.
' Each builds on the matching WinForms control; the style members only keep what the forms set.
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions

Namespace DevComponents.DotNetBar

    Public Class ButtonX
        Inherits Button
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
    End Class

    Public Class LabelX
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class

    ''' <summary>Panel painted with Style.BackColor1/BackColor2 (gradient) and Style.BorderColor when given.</summary>
    Public Class PanelEx
        Inherits Panel
        Public ReadOnly Property Style As New ItemStyle
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            ' Only direct colours are read here. A BackColor1 given by ColorSchemePart alone keeps
            ' Color empty, so the plain Panel background is drawn, whereas DotNetBar fills it from
            ' its colour scheme.
            Dim c1 As Color = Style.BackColor1.Color, c2 As Color = Style.BackColor2.Color
            If c1.IsEmpty OrElse Width < 1 OrElse Height < 1 Then
                MyBase.OnPaintBackground(e)
            Else
                Using b As New LinearGradientBrush(ClientRectangle, c1, If(c2.IsEmpty, c1, c2), Style.GradientAngle)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
            ' BorderSide is not read here, so a SingleLine border goes round all four sides,
            ' whereas DotNetBar's PanelEx draws only the sides that BorderSide names.
            If Style.Border = eBorderType.SingleLine Then
                Using p As New Pen(If(Style.BorderColor.Color.IsEmpty, SystemColors.ControlDark, Style.BorderColor.Color))
                    e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub
    End Class

    Public Class BalloonTip
        Inherits Component
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class DataGridViewX
        Inherits DataGridView
    End Class

    ''' <summary>Check box; with CheckBoxStyle RadioButton, checking it unchecks the other radio-style boxes of its Parent.</summary>
    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property CheckBoxStyle As eCheckBoxStyle
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnClick(e As EventArgs)
            If CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Checked Then Return
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso CheckBoxStyle = eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other = TryCast(c, CheckBoxX)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.CheckBoxStyle = eCheckBoxStyle.RadioButton Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    ''' <summary>Label whose Text holds markup (&lt;b&gt;, &lt;font&gt;...); it shows the text without the tags, large and bold.</summary>
    Public Class ReflectionLabel
        Inherits Label
        Public ReadOnly Property BackgroundStyle As New ElementStyle

        ''' <summary>
        ''' DotNetBar's ReflectionLabel renders the markup and a mirrored reflection of the text
        ''' below it. This stub drops every tag and draws the text once, six points larger, bold and
        ''' italic.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using f As New Font(Font.FontFamily, Font.Size + 6, FontStyle.Bold Or FontStyle.Italic)
                TextRenderer.DrawText(e.Graphics, Regex.Replace(Text, "<[^>]*>", ""), f, ClientRectangle, ForeColor,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
            End Using
        End Sub
    End Class

    ''' <summary>Text box; ButtonCustom, when Visible, is a small button at its right that raises ButtonCustomClick.</summary>
    Public Class TextBoxX
        Inherits TextBox
        Public Event ButtonCustomClick As EventHandler
        Public ReadOnly Property Border As New ElementStyle
        Public ReadOnly Property ButtonCustom As InputButtonSettings
        ''' <summary>
        ''' WatermarkText is only stored and never drawn, whereas DotNetBar's TextBoxX shows it
        ''' while the box is empty.
        ''' </summary>
        Public Property WatermarkText As String
        Public Property FocusHighlightEnabled As Boolean
        Public Property PreventEnterBeep As Boolean

        Public Sub New()
            Dim btn As New Button With {.Dock = DockStyle.Right, .Width = 22, .Text = "...", .Visible = False, .Cursor = Cursors.Default}
            ButtonCustom = New InputButtonSettings(btn)
            Controls.Add(btn)
            AddHandler btn.Click, Sub(s, e) RaiseEvent ButtonCustomClick(Me, e)
        End Sub
    End Class

    Public Class InputButtonSettings
        Private ReadOnly Btn As Button
        Private _visible As Boolean

        Friend Sub New(btn As Button)
            Me.Btn = btn
        End Sub

        Public Property Image As Image
            Get
                Return Btn.Image
            End Get
            Set(value As Image)
                Btn.Image = value
                Btn.Text = If(value Is Nothing, "...", "")
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Btn.Visible = value
            End Set
        End Property
    End Class

    ''' <summary>On/off switch: shows OnText or OffText, a click flips Value, ValueChanged follows every change of Value.</summary>
    Public Class SwitchButton
        Inherits Control
        Public Event ValueChanged As EventHandler
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle
        Public Property OnText As String = "ON"
        Public Property OffText As String = "OFF"
        Private _value As Boolean

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(value As Boolean)
                If value = _value Then Return
                _value = value
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            Value = Not Value
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim k As Integer = Width \ 4
            e.Graphics.Clear(If(_value, Color.LimeGreen, Color.Gainsboro))
            e.Graphics.FillRectangle(SystemBrushes.ControlDark, If(_value, Width - k, 0), 0, k, Height)
            e.Graphics.DrawRectangle(SystemPens.ControlDarkDark, 0, 0, Width - 1, Height - 1)
            TextRenderer.DrawText(e.Graphics, If(_value, OnText, OffText), Font,
                                  New Rectangle(If(_value, 0, k), 0, Width - k, Height), ForeColor)
        End Sub
    End Class

    ''' <summary>Panel with its Text as a caption; the children go into an inner panel below the caption.</summary>
    Public Class GroupPanel
        Inherits Panel
        Private Const Caption As Integer = 18
        Private ReadOnly Inner As New Panel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

        Public Sub New()
            Padding = New Padding(1, Caption, 1, 1)
            SetStyle(ControlStyles.ResizeRedraw, True)
            Controls.Add(Inner)
        End Sub

        Protected Overrides Function CreateControlsInstance() As ControlCollection
            Return New InnerControls(Me)
        End Function

        Private Class InnerControls
            Inherits ControlCollection
            Private ReadOnly Group As GroupPanel

            Public Sub New(group As GroupPanel)
                MyBase.New(group)
                Me.Group = group
            End Sub

            Public Overrides Sub Add(value As Control)
                If value Is Group.Inner Then MyBase.Add(value) Else Group.Inner.Controls.Add(value)
            End Sub
        End Class

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.FillRectangle(SystemBrushes.ControlLight, 0, 0, Width, Caption)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(4, 0, Width - 8, Caption), ForeColor,
                                  TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
    End Class

End Namespace
