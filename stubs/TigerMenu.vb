' Stand-in for TigerMenu (outside menu-appearance library, not available here): CustomizableMenuStrip, a MenuStrip, and AppearanceControl, whose colour settings are kept as plain properties.
Imports System.ComponentModel

Namespace TigerMenu

    Public Class CustomizableMenuStrip
        Inherits MenuStrip

        Private _appearance As AppearanceControl

        Public Property Appearance As AppearanceControl
            Get
                Return _appearance
            End Get
            Set(ByVal value As AppearanceControl)
                _appearance = value
                If value IsNot Nothing Then Renderer = value.Renderer
            End Set
        End Property
    End Class

    Public Class AppearanceControl
        Inherits Component

        Public Enum enumPresetStyles
            Custom
        End Enum

        Public Property Preset As enumPresetStyles = enumPresetStyles.Custom
        Public Property CustomAppearance As New AppearanceProperties
        Public Property Renderer As New ToolStripProfessionalRenderer
    End Class

    ' The groups of colours the designer sets, one object per strip part.
    Public Class AppearanceProperties
        Public Property ButtonAppearance As New ButtonAppearanceProperties
        Public Property GripAppearance As New AppearanceColors
        Public Property ImageMarginAppearance As New ImageMarginAppearanceProperties
        Public Property MenuItemAppearance As New AppearanceColors
        Public Property MenuStripAppearance As New AppearanceColors
        Public Property OverflowButtonAppearance As New AppearanceColors
        Public Property RaftingContainerAppearance As New AppearanceColors
        Public Property SeparatorAppearance As New AppearanceColors
        Public Property StatusStripAppearance As New AppearanceColors
        Public Property ToolStripAppearance As New AppearanceColors
    End Class

    Public Class ButtonAppearanceProperties
        Public Property CheckedAppearance As New AppearanceColors
        Public Property PressedAppearance As New AppearanceColors
        Public Property SelectedAppearance As New AppearanceColors
    End Class

    Public Class ImageMarginAppearanceProperties
        Public Property Normal As New AppearanceColors
        Public Property Revealed As New AppearanceColors
    End Class

    ' Every colour name the designer sets on any part, each with its ARGB "int" copy (plain values, look only).
    Public Class AppearanceColors
        Public Property Background As Color
        Public Property Border As Color
        Public Property BorderHighlight As Color
        Public Property ContentPanelGradientBegin As Color
        Public Property Dark As Color
        Public Property DropDownBackground As Color
        Public Property GradientBegin As Color
        Public Property GradientEnd As Color
        Public Property GradientMiddle As Color
        Public Property Light As Color
        Public Property PressedGradientBegin As Color
        Public Property PressedGradientEnd As Color
        Public Property PressedGradientMiddle As Color
        Public Property Selected As Color
        Public Property SelectedGradientBegin As Color
        Public Property SelectedGradientEnd As Color
        Public Property intBackground As Integer
        Public Property intBorder As Integer
        Public Property intBorderHighlight As Integer
        Public Property intContentPanelGradientBegin As Integer
        Public Property intContentPanelGradientEnd As Integer
        Public Property intDark As Integer
        Public Property intDropDownBackground As Integer
        Public Property intGradientBegin As Integer
        Public Property intGradientEnd As Integer
        Public Property intGradientMiddle As Integer
        Public Property intHighlight As Integer
        Public Property intLight As Integer
        Public Property intPanelGradientBegin As Integer
        Public Property intPanelGradientEnd As Integer
        Public Property intPressedBackground As Integer
        Public Property intPressedGradientBegin As Integer
        Public Property intPressedGradientEnd As Integer
        Public Property intPressedGradientMiddle As Integer
        Public Property intSelected As Integer
        Public Property intSelectedBackground As Integer
        Public Property intSelectedGradientBegin As Integer
        Public Property intSelectedGradientEnd As Integer
    End Class

End Namespace
