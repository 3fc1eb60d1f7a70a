// Stand-in for Telerik WinControls: the element tree, shared enums, theme manager and colour dialog,
// on plain WinForms. Themes and element settings carry no look; they are kept as set.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls
{
    public enum ElementVisibility { Visible, Hidden, Collapsed }
    public enum DisplayStyle { None, Image, Text, ImageAndText }
    public enum ClickMode { Release, Press, Hover }
    public enum RadAutoSizeMode { Auto, FitToAvailableSize, WrapAroundChildren }
    public enum RadFitToSizeMode { FitToParentBounds, FitToParentPadding, FitToParentContent }
    /// <summary>Animation curve of a collapsible panel; the stand-in does not animate.</summary>
    public enum RadEasingType { Default = 0, Linear = 1 }

    /// <summary>A node of a control's element tree: settings the designer writes, and children.</summary>
    public partial class RadElement
    {
        private readonly Collection<RadElement> children = new Collection<RadElement>();

        public string Name { get; set; }
        public virtual string Text { get; set; }
        public Font Font { get; set; }
        public Padding Padding { get; set; }
        public Padding Margin { get; set; }
        public bool Enabled { get; set; } = true;
        public bool AutoSize { get; set; }
        public RadAutoSizeMode AutoSizeMode { get; set; }
        public ElementVisibility Visibility { get; set; }

        protected Collection<RadElement> Children { get { return children; } }

        public RadElement GetChildAt(int index) { return children[index]; }
    }

    /// <summary>An element that can sit in an item collection (menus, layouts).</summary>
    public partial class RadItem : RadElement
    {
        public bool UseCompatibleTextRendering { get; set; }
        public ClickMode ClickMode { get; set; }
        public ContentAlignment TextAlignment { get; set; }
    }

    public partial class RadItemOwnerCollection : Collection<RadItem>
    {
        public void AddRange(RadItem[] items)
        {
            foreach (RadItem item in items) Add(item);
        }
    }

    /// <summary>The root of a control's element tree.</summary>
    public partial class RootRadElement : RadElement
    {
        public bool ApplyShapeToControl { get; set; }
        public Size MaxSize { get; set; }
    }

    /// <summary>Holds the themes of a form; the stand-in draws every control plainly.</summary>
    public partial class RadThemeManager : Component
    {
    }

    /// <summary>A colour as alpha, hue, saturation and luminance (each 0..1, alpha 0..255).</summary>
    public partial struct HslColor
    {
        public int A;
        public double H, S, L;

        public static HslColor FromAhsl(double h, double s, double l) { return FromAhsl(255, h, s, l); }

        public static HslColor FromAhsl(int a, double h, double s, double l)
        {
            HslColor c; c.A = a; c.H = h; c.S = s; c.L = l; return c;
        }

        public Color RgbValue
        {
            get
            {
                double r = L, g = L, b = L;
                if (S != 0)
                {
                    double q = L < 0.5 ? L * (1 + S) : L + S - L * S;
                    double p = 2 * L - q;
                    r = HueToRgb(p, q, H + 1.0 / 3);
                    g = HueToRgb(p, q, H);
                    b = HueToRgb(p, q, H - 1.0 / 3);
                }
                return Color.FromArgb(A, (int)Math.Round(r * 255), (int)Math.Round(g * 255), (int)Math.Round(b * 255));
            }
        }

        private static double HueToRgb(double p, double q, double t)
        {
            if (t < 0) t += 1;
            if (t > 1) t -= 1;
            if (t < 1.0 / 6) return p + (q - p) * 6 * t;
            if (t < 0.5) return q;
            if (t < 2.0 / 3) return p + (q - p) * (2.0 / 3 - t) * 6;
            return p;
        }
    }

    /// <summary>Colour picker on the WinForms ColorDialog.</summary>
    public partial class RadColorDialog : Component
    {
        private readonly ColorDialog dialog = new ColorDialog { FullOpen = true };

        public Icon Icon { get; set; }
        public RightToLeft RightToLeft { get; set; }

        public Color SelectedColor { get { return dialog.Color; } set { dialog.Color = value; } }

        public HslColor SelectedHslColor
        {
            get
            {
                Color c = dialog.Color;
                return HslColor.FromAhsl(c.A, c.GetHue() / 360.0, c.GetSaturation(), c.GetBrightness());
            }
            set { dialog.Color = value.RgbValue; }
        }

        public DialogResult ShowDialog() { return dialog.ShowDialog(); }
        public DialogResult ShowDialog(IWin32Window owner) { return dialog.ShowDialog(owner); }

        protected override void Dispose(bool disposing)
        {
            if (disposing) dialog.Dispose();
            base.Dispose(disposing);
        }
    }
}

namespace Telerik.WinControls.Enumerations
{
    public enum ToggleState { Off, On, Indeterminate }
    public enum SortStyle { None, Ascending, Descending }
}

namespace Telerik.WinControls.Themes
{
    /// <summary>Theme component: named only, the stand-in draws plainly.</summary>
    public partial class Office2010BlueTheme : Component { }
    /// <summary>Theme component: named only, the stand-in draws plainly.</summary>
    public partial class VisualStudio2012DarkTheme : Component { }
}
