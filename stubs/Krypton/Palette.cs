// Stand-in for the Krypton toolkit: KryptonPalette and the style objects the designer code fills.
// Every style is a plain property holder; nothing here draws.
using System.ComponentModel;
using System.Drawing;

namespace ComponentFactory.Krypton.Toolkit
{
    public class PaletteBack
    {
        public Color Color1 { get; set; }
        public Color Color2 { get; set; }
        /// <summary>
        /// ColorStyle starts at Rounding3, the zero member of this enum, whereas in Krypton it
        /// starts at Inherit, so an unset back takes its style from the base palette.
        /// </summary>
        public PaletteColorStyle ColorStyle { get; set; }
        public PaletteImageStyle ImageStyle { get; set; }
    }

    public class PaletteBorder
    {
        public Color Color1 { get; set; }
        public Color Color2 { get; set; }
        public PaletteDrawBorders DrawBorders { get; set; } = PaletteDrawBorders.Inherit;
        /// <summary>
        /// GraphicsHint starts at AntiAlias, the only member this enum has, whereas Krypton starts
        /// it at Inherit.
        /// </summary>
        public PaletteGraphicsHint GraphicsHint { get; set; }
        public PaletteImageStyle ImageStyle { get; set; }
        /// <summary>
        /// Rounding and Width start at 0 in this stub, whereas in Krypton both start at -1, which
        /// means inherit. An untouched border here reads as zero width and no rounding, while in
        /// Krypton it takes those values from the base palette.
        /// </summary>
        public int Rounding { get; set; }
        public int Width { get; set; }
    }

    public class PaletteContentText
    {
        public Color Color1 { get; set; }
        public Color Color2 { get; set; }
        public PaletteColorStyle ColorStyle { get; set; }
        public Font Font { get; set; }
        public PaletteImageStyle ImageStyle { get; set; }
        /// <summary>
        /// TextH and TextV start at 0, a value no member of this enum names, whereas Krypton starts
        /// both at Inherit.
        /// </summary>
        public PaletteRelativeAlign TextH { get; set; }
        public PaletteRelativeAlign TextV { get; set; }
        public PaletteTextTrim Trim { get; set; } = PaletteTextTrim.Inherit;
    }

    public class PaletteContentImage
    {
        public PaletteImageEffect Effect { get; set; }
    }

    public class PaletteContent
    {
        public PaletteContentImage Image { get; } = new PaletteContentImage();
        public PaletteContentText ShortText { get; } = new PaletteContentText();
        public PaletteContentText LongText { get; } = new PaletteContentText();
    }

    public class PaletteContentJustText : PaletteContent { }

    public class PaletteDouble
    {
        public PaletteBack Back { get; } = new PaletteBack();
        public PaletteBorder Border { get; } = new PaletteBorder();
    }

    /// <summary>
    /// This class adds nothing to PaletteDouble, and PaletteTripleRedirect adds nothing to
    /// PaletteTriple. In Krypton both pass any value left at Inherit on to a redirector.
    /// </summary>
    public class PaletteDoubleRedirect : PaletteDouble { }

    public class PaletteTriple : PaletteDouble
    {
        public PaletteContent Content { get; } = new PaletteContent();
    }

    public class PaletteTripleRedirect : PaletteTriple { }

    public class PaletteDataGridViewContentStates
    {
        public PaletteImageStyle ImageStyle { get; set; }
        public PaletteTextTrim Trim { get; set; } = PaletteTextTrim.Inherit;
    }

    public class PaletteDataGridViewTriple : PaletteDouble
    {
        public PaletteDataGridViewContentStates Content { get; } = new PaletteDataGridViewContentStates();
    }

    public class PaletteDataGridViewCells
    {
        public PaletteBack Background { get; } = new PaletteBack();
        public PaletteDataGridViewTriple DataCell { get; } = new PaletteDataGridViewTriple();
        public PaletteDataGridViewTriple HeaderColumn { get; } = new PaletteDataGridViewTriple();
        public PaletteDataGridViewTriple HeaderRow { get; } = new PaletteDataGridViewTriple();
    }

    public class PaletteDataGridViewAll : PaletteDataGridViewCells
    {
        public PaletteBackStyle BackStyle { get; set; }
    }

    public class PaletteButtonSpecTyped
    {
        public PaletteButtonOrientation Orientation { get; set; }
        public PaletteButtonStyle Style { get; set; }
    }

    public class KryptonPaletteButtonSpecs
    {
        public PaletteButtonSpecTyped ArrowDown { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped ArrowLeft { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped ArrowRight { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped ArrowUp { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped Close { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped Common { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped Context { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped DropDown { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped FormClose { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped FormMax { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped FormMin { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped FormRestore { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped Generic { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped Next { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped PendantClose { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped PendantMin { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped PendantRestore { get; } = new PaletteButtonSpecTyped();
        public PaletteButtonSpecTyped Previous { get; } = new PaletteButtonSpecTyped();
    }

    public class KryptonPaletteButton
    {
        public PaletteTriple OverrideDefault { get; } = new PaletteTriple();
        public PaletteTriple OverrideFocus { get; } = new PaletteTriple();
        public PaletteTriple StateCheckedNormal { get; } = new PaletteTriple();
        public PaletteTriple StateCheckedPressed { get; } = new PaletteTriple();
        public PaletteTriple StateCheckedTracking { get; } = new PaletteTriple();
        public PaletteTripleRedirect StateCommon { get; } = new PaletteTripleRedirect();
        public PaletteTriple StateDisabled { get; } = new PaletteTriple();
        public PaletteTriple StateNormal { get; } = new PaletteTriple();
        public PaletteTriple StatePressed { get; } = new PaletteTriple();
        public PaletteTriple StateTracking { get; } = new PaletteTriple();
    }

    public class KryptonPaletteButtonStyles
    {
        public KryptonPaletteButton ButtonAlternate { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonButtonSpec { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonCluster { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonCommon { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonCustom1 { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonCustom2 { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonCustom3 { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonForm { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonInputControl { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonLowProfile { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonNavigatorMini { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonNavigatorStack { get; } = new KryptonPaletteButton();
        public KryptonPaletteButton ButtonStandalone { get; } = new KryptonPaletteButton();
    }

    public class KryptonPaletteCommon
    {
        public PaletteTripleRedirect StateCommon { get; } = new PaletteTripleRedirect();
        public PaletteTriple StateDisabled { get; } = new PaletteTriple();
        public PaletteTriple StateOthers { get; } = new PaletteTriple();
    }

    public class PaletteContextMenuStates
    {
        public PaletteDouble ControlInner { get; } = new PaletteDouble();
        public PaletteDouble ControlOuter { get; } = new PaletteDouble();
        public PaletteTriple Heading { get; } = new PaletteTriple();
        public PaletteDoubleRedirect ItemHighlight { get; } = new PaletteDoubleRedirect();
        public PaletteTriple ItemImage { get; } = new PaletteTriple();
        public PaletteDouble ItemImageColumn { get; } = new PaletteDouble();
        public PaletteContentJustText ItemShortcutText { get; } = new PaletteContentJustText();
        public PaletteDouble ItemSplit { get; } = new PaletteDouble();
        public PaletteContent ItemTextAlternate { get; } = new PaletteContent();
        public PaletteContent ItemTextStandard { get; } = new PaletteContent();
        public PaletteDouble Separator { get; } = new PaletteDouble();
    }

    public class KryptonPaletteContextMenu
    {
        public PaletteContextMenuStates StateChecked { get; } = new PaletteContextMenuStates();
        public PaletteContextMenuStates StateCommon { get; } = new PaletteContextMenuStates();
        public PaletteContextMenuStates StateDisabled { get; } = new PaletteContextMenuStates();
        public PaletteContextMenuStates StateHighlight { get; } = new PaletteContextMenuStates();
        public PaletteContextMenuStates StateNormal { get; } = new PaletteContextMenuStates();
    }

    public class KryptonPaletteControl
    {
        public PaletteDoubleRedirect StateCommon { get; } = new PaletteDoubleRedirect();
        public PaletteDouble StateDisabled { get; } = new PaletteDouble();
        public PaletteDouble StateNormal { get; } = new PaletteDouble();
    }

    public class KryptonPaletteControlStyles
    {
        public KryptonPaletteControl ControlAlternate { get; } = new KryptonPaletteControl();
        public KryptonPaletteControl ControlClient { get; } = new KryptonPaletteControl();
        public KryptonPaletteControl ControlCommon { get; } = new KryptonPaletteControl();
        public KryptonPaletteControl ControlCustom1 { get; } = new KryptonPaletteControl();
        public KryptonPaletteControl ControlRibbon { get; } = new KryptonPaletteControl();
        public KryptonPaletteControl ControlRibbonAppMenu { get; } = new KryptonPaletteControl();
        public KryptonPaletteControl ControlToolTip { get; } = new KryptonPaletteControl();
    }

    public class KryptonPaletteForm
    {
        public PaletteDouble StateActive { get; } = new PaletteDouble();
        public PaletteDoubleRedirect StateCommon { get; } = new PaletteDoubleRedirect();
        public PaletteDouble StateInactive { get; } = new PaletteDouble();
    }

    public class KryptonPaletteFormStyles
    {
        public KryptonPaletteForm FormCommon { get; } = new KryptonPaletteForm();
        public KryptonPaletteForm FormCustom1 { get; } = new KryptonPaletteForm();
        public KryptonPaletteForm FormMain { get; } = new KryptonPaletteForm();
    }

    public class KryptonPaletteGrid
    {
        public PaletteDataGridViewAll StateCommon { get; } = new PaletteDataGridViewAll();
        public PaletteDataGridViewCells StateDisabled { get; } = new PaletteDataGridViewCells();
        public PaletteDataGridViewCells StateNormal { get; } = new PaletteDataGridViewCells();
        public PaletteDataGridViewCells StatePressed { get; } = new PaletteDataGridViewCells();
        public PaletteDataGridViewCells StateSelected { get; } = new PaletteDataGridViewCells();
        public PaletteDataGridViewCells StateTracking { get; } = new PaletteDataGridViewCells();
    }

    public class KryptonPaletteGridStyles
    {
        public KryptonPaletteGrid GridCommon { get; } = new KryptonPaletteGrid();
        public KryptonPaletteGrid GridCustom1 { get; } = new KryptonPaletteGrid();
        public KryptonPaletteGrid GridList { get; } = new KryptonPaletteGrid();
        public KryptonPaletteGrid GridSheet { get; } = new KryptonPaletteGrid();
    }

    public class KryptonPaletteHeader
    {
        public PaletteTripleRedirect StateCommon { get; } = new PaletteTripleRedirect();
        public PaletteTriple StateDisabled { get; } = new PaletteTriple();
        public PaletteTriple StateNormal { get; } = new PaletteTriple();
    }

    public class KryptonPaletteHeaderStyles
    {
        public KryptonPaletteHeader HeaderCommon { get; } = new KryptonPaletteHeader();
        public KryptonPaletteHeader HeaderCustom1 { get; } = new KryptonPaletteHeader();
        public KryptonPaletteHeader HeaderCustom2 { get; } = new KryptonPaletteHeader();
        public KryptonPaletteHeader HeaderForm { get; } = new KryptonPaletteHeader();
        public KryptonPaletteHeader HeaderPrimary { get; } = new KryptonPaletteHeader();
        public KryptonPaletteHeader HeaderSecondary { get; } = new KryptonPaletteHeader();
    }

    public class KryptonPaletteInputControl
    {
        public PaletteTriple StateActive { get; } = new PaletteTriple();
        public PaletteTripleRedirect StateCommon { get; } = new PaletteTripleRedirect();
        public PaletteTriple StateDisabled { get; } = new PaletteTriple();
        public PaletteTriple StateNormal { get; } = new PaletteTriple();
    }

    public class KryptonPaletteInputControlStyles
    {
        public KryptonPaletteInputControl InputControlCommon { get; } = new KryptonPaletteInputControl();
        public KryptonPaletteInputControl InputControlCustom1 { get; } = new KryptonPaletteInputControl();
        public KryptonPaletteInputControl InputControlRibbon { get; } = new KryptonPaletteInputControl();
        public KryptonPaletteInputControl InputControlStandalone { get; } = new KryptonPaletteInputControl();
    }

    public class KryptonPaletteLabel
    {
        public PaletteContent OverrideFocus { get; } = new PaletteContent();
        public PaletteContent OverrideNotVisited { get; } = new PaletteContent();
        public PaletteContent OverridePressed { get; } = new PaletteContent();
        public PaletteContent OverrideVisited { get; } = new PaletteContent();
        public PaletteContent StateCommon { get; } = new PaletteContent();
        public PaletteContent StateDisabled { get; } = new PaletteContent();
        public PaletteContent StateNormal { get; } = new PaletteContent();
    }

    public class KryptonPaletteLabelStyles
    {
        public KryptonPaletteLabel LabelCommon { get; } = new KryptonPaletteLabel();
        public KryptonPaletteLabel LabelCustom1 { get; } = new KryptonPaletteLabel();
        public KryptonPaletteLabel LabelCustom2 { get; } = new KryptonPaletteLabel();
        public KryptonPaletteLabel LabelCustom3 { get; } = new KryptonPaletteLabel();
        public KryptonPaletteLabel LabelKeyTip { get; } = new KryptonPaletteLabel();
        public KryptonPaletteLabel LabelNormalControl { get; } = new KryptonPaletteLabel();
        public KryptonPaletteLabel LabelNormalPanel { get; } = new KryptonPaletteLabel();
        public KryptonPaletteLabel LabelSuperTip { get; } = new KryptonPaletteLabel();
        public KryptonPaletteLabel LabelTitleControl { get; } = new KryptonPaletteLabel();
        public KryptonPaletteLabel LabelTitlePanel { get; } = new KryptonPaletteLabel();
        public KryptonPaletteLabel LabelToolTip { get; } = new KryptonPaletteLabel();
    }

    public class KryptonPalettePanel
    {
        public PaletteBack StateCommon { get; } = new PaletteBack();
        public PaletteBack StateDisabled { get; } = new PaletteBack();
        public PaletteBack StateNormal { get; } = new PaletteBack();
    }

    public class KryptonPalettePanelStyles
    {
        public KryptonPalettePanel PanelAlternate { get; } = new KryptonPalettePanel();
        public KryptonPalettePanel PanelClient { get; } = new KryptonPalettePanel();
        public KryptonPalettePanel PanelCommon { get; } = new KryptonPalettePanel();
        public KryptonPalettePanel PanelCustom1 { get; } = new KryptonPalettePanel();
    }

    public class KryptonPaletteSeparator
    {
        public PaletteDoubleRedirect StateCommon { get; } = new PaletteDoubleRedirect();
        public PaletteDouble StateDisabled { get; } = new PaletteDouble();
        public PaletteDouble StateNormal { get; } = new PaletteDouble();
        public PaletteDouble StatePressed { get; } = new PaletteDouble();
        public PaletteDouble StateTracking { get; } = new PaletteDouble();
    }

    public class KryptonPaletteSeparatorStyles
    {
        public KryptonPaletteSeparator SeparatorCommon { get; } = new KryptonPaletteSeparator();
        public KryptonPaletteSeparator SeparatorCustom1 { get; } = new KryptonPaletteSeparator();
        public KryptonPaletteSeparator SeparatorHighInternalProfile { get; } = new KryptonPaletteSeparator();
        public KryptonPaletteSeparator SeparatorHighProfile { get; } = new KryptonPaletteSeparator();
        public KryptonPaletteSeparator SeparatorLowProfile { get; } = new KryptonPaletteSeparator();
    }

    public class KryptonPaletteTab
    {
        public PaletteTriple OverrideFocus { get; } = new PaletteTriple();
        public PaletteTripleRedirect StateCommon { get; } = new PaletteTripleRedirect();
        public PaletteTriple StateDisabled { get; } = new PaletteTriple();
        public PaletteTriple StateNormal { get; } = new PaletteTriple();
        public PaletteTriple StatePressed { get; } = new PaletteTriple();
        public PaletteTriple StateSelected { get; } = new PaletteTriple();
        public PaletteTriple StateTracking { get; } = new PaletteTriple();
    }

    public class KryptonPaletteTabStyles
    {
        public KryptonPaletteTab TabCommon { get; } = new KryptonPaletteTab();
        public KryptonPaletteTab TabCustom1 { get; } = new KryptonPaletteTab();
        public KryptonPaletteTab TabCustom2 { get; } = new KryptonPaletteTab();
        public KryptonPaletteTab TabCustom3 { get; } = new KryptonPaletteTab();
        public KryptonPaletteTab TabHighProfile { get; } = new KryptonPaletteTab();
        public KryptonPaletteTab TabLowProfile { get; } = new KryptonPaletteTab();
        public KryptonPaletteTab TabOneNote { get; } = new KryptonPaletteTab();
        public KryptonPaletteTab TabStandardProfile { get; } = new KryptonPaletteTab();
    }

    public class PaletteRibbonDouble
    {
        public Color BackColor1 { get; set; }
        public Color BackColor2 { get; set; }
        public Color BackColor3 { get; set; }
        public Color BackColor4 { get; set; }
        public Color BackColor5 { get; set; }
        public Color TextColor { get; set; }
    }

    public class KryptonPaletteRibbonStates
    {
        public PaletteRibbonDouble OverrideFocus { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateActive { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateCheckedNormal { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateCheckedTracking { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateCommon { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateContextCheckedNormal { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateContextCheckedTracking { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateContextNormal { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateContextTracking { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateInactive { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateNormal { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StatePressed { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateTracking { get; } = new PaletteRibbonDouble();
    }

    public class KryptonPaletteRibbonGroupBaseText
    {
        public PaletteRibbonDouble StateCommon { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateDisabled { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble StateNormal { get; } = new PaletteRibbonDouble();
    }

    public class PaletteRibbonGeneral
    {
        public Color DisabledDark { get; set; }
        public Color DisabledLight { get; set; }
        public Color GroupDialogDark { get; set; }
        public Color GroupDialogLight { get; set; }
        public Color GroupSeparatorDark { get; set; }
        public Color GroupSeparatorLight { get; set; }
        public Color MinimizeBarDarkColor { get; set; }
        public Color MinimizeBarLightColor { get; set; }
        public Color QATButtonDarkColor { get; set; }
        public Color QATButtonLightColor { get; set; }
        public Color TabSeparatorColor { get; set; }
        public Color TabSeparatorContextColor { get; set; }
    }

    public class KryptonPaletteRibbon
    {
        public KryptonPaletteRibbonStates RibbonAppButton { get; } = new KryptonPaletteRibbonStates();
        public PaletteRibbonDouble RibbonAppMenuDocs { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble RibbonAppMenuDocsEntry { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble RibbonAppMenuDocsTitle { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble RibbonAppMenuInner { get; } = new PaletteRibbonDouble();
        public PaletteRibbonDouble RibbonAppMenuOuter { get; } = new PaletteRibbonDouble();
        public PaletteRibbonGeneral RibbonGeneral { get; } = new PaletteRibbonGeneral();
        public KryptonPaletteRibbonStates RibbonGroupArea { get; } = new KryptonPaletteRibbonStates();
        public KryptonPaletteRibbonGroupBaseText RibbonGroupButtonText { get; } = new KryptonPaletteRibbonGroupBaseText();
        public KryptonPaletteRibbonGroupBaseText RibbonGroupCheckBoxText { get; } = new KryptonPaletteRibbonGroupBaseText();
        public KryptonPaletteRibbonStates RibbonGroupCollapsedBack { get; } = new KryptonPaletteRibbonStates();
        public KryptonPaletteRibbonStates RibbonGroupCollapsedBorder { get; } = new KryptonPaletteRibbonStates();
        public KryptonPaletteRibbonStates RibbonGroupCollapsedFrameBack { get; } = new KryptonPaletteRibbonStates();
        public KryptonPaletteRibbonStates RibbonGroupCollapsedFrameBorder { get; } = new KryptonPaletteRibbonStates();
        public KryptonPaletteRibbonStates RibbonGroupCollapsedText { get; } = new KryptonPaletteRibbonStates();
        public KryptonPaletteRibbonGroupBaseText RibbonGroupLabelText { get; } = new KryptonPaletteRibbonGroupBaseText();
        public KryptonPaletteRibbonStates RibbonGroupNormalBorder { get; } = new KryptonPaletteRibbonStates();
        public KryptonPaletteRibbonStates RibbonGroupNormalTitle { get; } = new KryptonPaletteRibbonStates();
        public KryptonPaletteRibbonGroupBaseText RibbonGroupRadioButtonText { get; } = new KryptonPaletteRibbonGroupBaseText();
        public PaletteRibbonDouble RibbonQATFullbar { get; } = new PaletteRibbonDouble();
        public KryptonPaletteRibbonStates RibbonQATMinibar { get; } = new KryptonPaletteRibbonStates();
        public PaletteRibbonDouble RibbonQATOverflow { get; } = new PaletteRibbonDouble();
        public KryptonPaletteRibbonStates RibbonTab { get; } = new KryptonPaletteRibbonStates();
    }

    /// <summary>A palette: a component holding the style settings a form hands to its controls.</summary>
    public class KryptonPalette : Component
    {
        public KryptonPalette() { }
        public KryptonPalette(IContainer container) { container?.Add(this); }

        public InheritBool AllowFormChrome { get; set; }
        public PaletteMode BasePaletteMode { get; set; }
        /// <summary>
        /// BaseRenderMode starts at Office2007, the only member this enum has, whereas Krypton
        /// starts it at Inherit and takes the renderer from the base palette.
        /// </summary>
        public RendererMode BaseRenderMode { get; set; }
        public KryptonPaletteButtonSpecs ButtonSpecs { get; } = new KryptonPaletteButtonSpecs();
        public KryptonPaletteButtonStyles ButtonStyles { get; } = new KryptonPaletteButtonStyles();
        public KryptonPaletteCommon Common { get; } = new KryptonPaletteCommon();
        public KryptonPaletteContextMenu ContextMenu { get; } = new KryptonPaletteContextMenu();
        public KryptonPaletteControlStyles ControlStyles { get; } = new KryptonPaletteControlStyles();
        public KryptonPaletteFormStyles FormStyles { get; } = new KryptonPaletteFormStyles();
        public KryptonPaletteGridStyles GridStyles { get; } = new KryptonPaletteGridStyles();
        public KryptonPaletteHeaderStyles HeaderStyles { get; } = new KryptonPaletteHeaderStyles();
        public KryptonPaletteInputControlStyles InputControlStyles { get; } = new KryptonPaletteInputControlStyles();
        public KryptonPaletteLabelStyles LabelStyles { get; } = new KryptonPaletteLabelStyles();
        public KryptonPalettePanelStyles PanelStyles { get; } = new KryptonPalettePanelStyles();
        public KryptonPaletteRibbon Ribbon { get; } = new KryptonPaletteRibbon();
        public KryptonPaletteSeparatorStyles SeparatorStyles { get; } = new KryptonPaletteSeparatorStyles();
        public KryptonPaletteTabStyles TabStyles { get; } = new KryptonPaletteTabStyles();
    }
}
