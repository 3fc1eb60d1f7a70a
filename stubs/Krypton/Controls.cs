// Stand-in for the Krypton toolkit: its controls on plain WinForms controls. The style
// properties are kept as plain values and draw nothing; the rest is the WinForms base.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace ComponentFactory.Krypton.Toolkit
{
    /// <summary>A button shown beside a form caption or an input control.</summary>
    public class ButtonSpecAny : Component
    {
        public PaletteRelativeEdgeAlign Edge { get; set; }
        public string ExtraText { get; set; } = "";
        public Image Image { get; set; }
        public PaletteButtonOrientation Orientation { get; set; }
        public PaletteButtonStyle Style { get; set; }
        public string Text { get; set; } = "";
        public string ToolTipBody { get; set; } = "";
        public Image ToolTipImage { get; set; }
        public LabelStyle ToolTipStyle { get; set; }
        public PaletteButtonSpecStyle Type { get; set; }
        public string UniqueName { get; set; } = "";
    }

    public class PaletteFormRedirect : PaletteDouble
    {
        public PaletteTriple Header { get; } = new PaletteTriple();
    }

    public class KryptonForm : Form
    {
        public KryptonPalette Palette { get; set; }
        public PaletteMode PaletteMode { get; set; }
        public string TextExtra { get; set; } = "";
        /// <summary>
        /// Specs added to this plain list never reach the caption bar, unlike Krypton, where each
        /// one shows as a button beside the form's title.
        /// </summary>
        public List<ButtonSpecAny> ButtonSpecs { get; } = new List<ButtonSpecAny>();
        public PaletteFormRedirect StateCommon { get; } = new PaletteFormRedirect();
        public PaletteFormRedirect StateActive { get; } = new PaletteFormRedirect();
        public PaletteFormRedirect StateInactive { get; } = new PaletteFormRedirect();
    }

    public class PaletteInputControlContentStates
    {
        public Font Font { get; set; }
    }

    public class PaletteInputControlTripleStates : PaletteDouble
    {
        public PaletteInputControlContentStates Content { get; } = new PaletteInputControlContentStates();
    }

    public class KryptonRichTextBox : RichTextBox
    {
        /// <summary>
        /// As with the form, specs in this list show no button beside the text box here, unlike
        /// Krypton.
        /// </summary>
        public List<ButtonSpecAny> ButtonSpecs { get; } = new List<ButtonSpecAny>();
        public InputControlStyle InputControlStyle { get; set; }
        public PaletteMode PaletteMode { get; set; }
        public PaletteInputControlTripleStates StateActive { get; } = new PaletteInputControlTripleStates();
        public PaletteInputControlTripleStates StateCommon { get; } = new PaletteInputControlTripleStates();
        public PaletteInputControlTripleStates StateDisabled { get; } = new PaletteInputControlTripleStates();
        public PaletteInputControlTripleStates StateNormal { get; } = new PaletteInputControlTripleStates();
    }

    public class KryptonTextBox : TextBox
    {
        public PaletteInputControlTripleStates StateCommon { get; } = new PaletteInputControlTripleStates();
    }

    public class KryptonButton : Button
    {
        public KryptonButton() { Values = new KryptonButtonValues(this); }
        public PaletteTriple StateCommon { get; } = new PaletteTriple();
        public KryptonButtonValues Values { get; }
    }

    /// <summary>The content of a KryptonButton: its text and image are the button's own.</summary>
    public class KryptonButtonValues
    {
        private readonly Button owner;
        public KryptonButtonValues(Button owner) { this.owner = owner; }
        public string Text { get => owner.Text; set => owner.Text = value; }
        public Image Image { get => owner.Image; set => owner.Image = value; }
        public string ExtraText { get; set; } = "";
        public KryptonButtonImageStates ImageStates { get; } = new KryptonButtonImageStates();
    }

    public class KryptonButtonImageStates
    {
        public Image ImageCheckedNormal { get; set; }
        public Image ImageCheckedPressed { get; set; }
        public Image ImageCheckedTracking { get; set; }
    }

    public class KryptonPanel : Panel
    {
        public PaletteBackStyle PanelBackStyle { get; set; }
    }

    /// <summary>A bordered group; its child controls go into Panel, which fills it.</summary>
    public class KryptonGroup : Panel
    {
        public KryptonGroup() { Panel = new KryptonPanel { Dock = DockStyle.Fill }; Controls.Add(Panel); }
        public KryptonPanel Panel { get; }
        public PaletteBackStyle GroupBackStyle { get; set; }
        public PaletteBorderStyle GroupBorderStyle { get; set; }
        public PaletteDouble StateCommon { get; } = new PaletteDouble();
    }

    public class KryptonComboBox : ComboBox, ISupportInitialize
    {
        public ButtonStyle DropButtonStyle { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class KryptonDataGridView : DataGridView { }
}
