' Stand-in for the DotNetBar control library (only what this program calls): enums and style objects.
' They only carry what the forms set; PanelEx and TabControlPanel paint their Style's colours.
Namespace DevComponents.DotNetBar

    Public Enum eBarType
        Toolbar
        MenuBar
        StatusBar
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP
        Office2007
        Office2010
        Metro
        ''' <summary>
        ''' StyleManagerControlled takes nothing from a style manager in this stub, because the
        ''' controls here ignore every eDotNetBarStyle value; DotNetBar takes the style from its
        ''' StyleManager.
        ''' </summary>
        StyleManagerControlled
    End Enum

    Public Enum eDockSide
        None
        Top
        Document
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    <Flags> Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum

    Public Enum eButtonColor
        OrangeWithBackground
        BlueWithBackground
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
    End Enum

    ''' <summary>Look of a control or caption (GroupPanel.Style, BackgroundStyle, TextBoxX.Border).</summary>
    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property TextColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>A colour given directly or as a part of the colour scheme.</summary>
    Public Class ColorEx
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>Look of a PanelEx or TabControlPanel.</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property GradientAngle As Integer
    End Class

End Namespace
