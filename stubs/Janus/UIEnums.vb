' Stand-in for Janus UI/EditControls/Ribbon (not the vendor's code): the enums the program sets. Visual ones are kept and ignored.
Namespace Janus.Windows.UI
    Public Enum VisualStyle
        Office2007
        Office2003
        Office2010
        OfficeXP
        VS2005
        OfficeCommunicator
        Office2007Black
        Office2010Black
        OfficeXP2007
        TD
        Office2010Lime
        Office2010Silver
    End Enum

    ' Inside a Module on purpose: Janus.Windows.GridEX has its own InheritableBoolean (same values). A file that imports
    ' both namespaces and writes the name unqualified binds to the GridEX one (types of imported namespaces come before
    ' module members), while Janus.Windows.UI.InheritableBoolean still names this one.
    Public Module UIEnums
        Public Enum InheritableBoolean
            [False] = 0
            [True] = 1
        End Enum
    End Module
End Namespace

Namespace Janus.Windows.EditControls
    Public Enum BackgroundStyle
        Panel
        ExplorerBarBackground
        ControlContainer
        ControlGroup
        ControlPanel
        ExplorerNavBarGroupBackground
        Gradient
        ButtonFace
        ExplorerBarGroupBackground
        Header
        Inset
        Office2003
        Control
        ControlThreeD
        ControlToolbar
        Custom
        DropDown
        EtchedThinSoft3D
        Gradient2007
        ImageFrame
        LabelGroupHeader
        LabelTint
        LightGradient
        LotusNotes
        LowerColorFilled
        Mixed
        Office2007
        PanelInner
        PanelInnerBorder
        ProgressBar
        Standard
        Texture
        TranslucentGlass
        Transparent
    End Enum

    Public Enum TextAlignment
        Empty
        Near
        Center
        Far
    End Enum

    Public Enum FrameStyle
        None
        Etched
        Bottom
        NoBorders
        NoTop
        [Single]
        Top
    End Enum

    Public Enum ButtonStyle
        Button
        StackButton
        Office2003
        [Default]
        ImageAndText
        Borderless
        PushButton
        ToolBar
        DropLeftButton
        Empty
        ToggleButton
    End Enum

    Public Enum ComboStyle
        DropDown
        DropDownList
    End Enum

    Public Enum ImageHorizontalAlignment
        Far
    End Enum
End Namespace

Namespace Janus.Windows.UI.Tab
    Public Enum TabVisualStyle
        Office2003
        Office2007
        Office2010
        OneNote2003
        VS2005
        OfficeXP
    End Enum

    Public Enum TabDisplay
        Dropdown
        Image
        LabelAndImage
    End Enum

    Public Enum TextOrientation
        Horizontal
        Rotate90
    End Enum

    Public Enum PageBorder
        Raised
    End Enum

    Public Enum TabStripAlignment
        Far
    End Enum
End Namespace

Namespace Janus.Windows.UI.Dock
    Public Enum PanelVisualStyle
        Office2003
        Office2007
        Office2010
        OfficeCompact
        OfficeOrange
        OfficeCommandBar
        OfficeCommunicator
        OfficeWinXP
        OneNote
        VisualStudio2005
    End Enum

    Public Enum PanelTextAlignment
        Far
    End Enum
End Namespace

Namespace Janus.Windows.UI.CommandBars
    Public Enum CommandType
        Separator = 1
        Menu = 2
    End Enum
End Namespace

Namespace Janus.Windows.Ribbon
    Public Enum VisualStyle
        Office2007
        Office2010
        Office2003
        [Default]
        Office12
        Office2010Beta
        OfficeCustom
        OfficeSilver
        VistaAero
    End Enum

    Public Enum CommandSizeStyle
        Large
        Small
    End Enum

    Public Enum CommandStyle
        ImageAndText
        Text
    End Enum

    Public Enum ControlBoxDoubleClickAction
        Minimize
    End Enum

    Public Enum ControlBoxMode
        HideForm
    End Enum
End Namespace
