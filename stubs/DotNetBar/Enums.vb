' Stand-in for DevComponents DotNetBar (not available here): the enumerations the forms' designers set
' (members the project names; designers also set some by number, e.g. CType(9, eDotNetBarStyle)).
' They only carry values; nothing is drawn from most of them.

Namespace DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        VS2005 = 2
        Office2007 = 3
        Office2010 = 4
        StyleManagerControlled = 6
        OfficeMobile2014 = 8
    End Enum

    Public Enum eCornerType
        Inherit
        Square
        Rounded
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        [Single]
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    <Flags>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = 15
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarCaptionBackground
        BarDockedBorder
        CalendarBackground
        ItemBorder
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    ' The first eight are also the names of the button colour tables a renderer holds from the start
    ' (frmCrmMain adds its table while there are at most 8, clsNewSMS adds two when there are 9).
    Public Enum eButtonColor
        Blue
        BlueWithBackground
        Orange
        OrangeWithBackground
        Magenta
        MagentaWithBackground
        BlueOrb
        Office2007WithBackground
        Flat
    End Enum

    Public Enum eImagePosition
        Left = 0
        Right = 1
        Top = 2
        Bottom = 3
        Far = 4
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eItemAlignment
        Near
        Far
    End Enum

    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum eShortcut
        None
        AltDown
    End Enum

    Public Enum eSuperTabStyle
        Office2007
        OneNote2007
    End Enum

    Public Enum eSymbolSet
        Awesome
        Material
    End Enum

End Namespace

Namespace DevComponents.Editors

    Public Enum eTextAlignment
        Left
        Right
        Center
    End Enum

    Public Enum eHorizontalAlignment
        Left
        Center
        Right
    End Enum

End Namespace
