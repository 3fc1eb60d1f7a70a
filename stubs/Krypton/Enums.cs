// Stand-in for the Krypton toolkit: the enumerations that the tree's designer code sets. They carry no look.
namespace ComponentFactory.Krypton.Toolkit
{
    public enum PaletteImageStyle { Inherit }
    public enum PaletteImageEffect { Inherit }
    // Number 3 is what the designer files write where others name EllipsisCharacter.
    public enum PaletteTextTrim { Inherit = -1, EllipsisCharacter = 3 }
    [System.Flags]
    public enum PaletteDrawBorders { None = 0, Top = 1, Bottom = 2, Left = 4, Right = 8, TopLeft = Top | Left, TopRight = Top | Right, All = Top | Bottom | Left | Right, Inherit = 16 }
    public enum PaletteButtonStyle { Inherit }
    public enum PaletteButtonOrientation { Inherit }
    public enum PaletteButtonSpecStyle { Generic }
    public enum PaletteBackStyle { ControlClient, HeaderForm, GridBackgroundSheet = 40 }
    public enum PaletteBorderStyle { HeaderStandalone }
    public enum PaletteColorStyle { Rounding3, SolidMouseOver, ShadowFill = 13 }
    public enum PaletteRelativeAlign { Center = 1 }
    public enum PaletteRelativeEdgeAlign { Far }
    public enum PaletteGraphicsHint { AntiAlias }
    public enum PaletteMode { Global, Custom, Office2007Blue, Office2007Silver }
    public enum RendererMode { Office2007 }
    public enum InheritBool { Inherit, True, False }
    public enum LabelStyle { ToolTip }
    public enum InputControlStyle { Standalone }
    public enum ButtonStyle { Standalone }
}
