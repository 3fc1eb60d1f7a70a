// Stand-in for Telerik WinControls: buttons, toggle buttons, drop-down buttons and menu items on plain
// WinForms buttons, check boxes and context menus.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Telerik.WinControls.Enumerations;

namespace Telerik.WinControls.UI
{
    public enum RadDirection { Left, Up, Right, Down }

    public partial class RadButton : Button, ISupportInitialize
    {
        /// <summary>Which of text and image the button shows; the stand-in keeps the WinForms look.</summary>
        public DisplayStyle DisplayStyle { get; set; } = DisplayStyle.ImageAndText;
        public ContentAlignment TextAlignment { get { return TextAlign; } set { TextAlign = value; } }
        public ContentAlignment ImageAlignment { get { return ImageAlign; } set { ImageAlign = value; } }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class StateChangedEventArgs : EventArgs
    {
        public StateChangedEventArgs(ToggleState toggleState) { ToggleState = toggleState; }
        public ToggleState ToggleState { get; private set; }
    }

    public delegate void StateChangedEventHandler(object sender, StateChangedEventArgs args);

    /// <summary>A button that is on, off or (three-state) indeterminate: a WinForms CheckBox.</summary>
    public partial class RadToggleButton : CheckBox, ISupportInitialize
    {
        public event StateChangedEventHandler ToggleStateChanged;

        public bool IsChecked { get { return Checked; } set { Checked = value; } }
        public bool IsThreeState { get { return ThreeState; } set { ThreeState = value; } }

        public ToggleState ToggleState
        {
            get { return CheckState == CheckState.Checked ? ToggleState.On : CheckState == CheckState.Indeterminate ? ToggleState.Indeterminate : ToggleState.Off; }
            set { CheckState = value == ToggleState.On ? CheckState.Checked : value == ToggleState.Indeterminate ? CheckState.Indeterminate : CheckState.Unchecked; }
        }

        private CheckState raisedState = CheckState.Unchecked;

        protected override void OnCheckedChanged(EventArgs e)
        {
            base.OnCheckedChanged(e);
            // Mono's CheckBox raises CheckedChanged alone when Checked is set; the state change is
            // raised here then, once.
            if (CheckState != raisedState) OnCheckStateChanged(e);
        }

        protected override void OnCheckStateChanged(EventArgs e)
        {
            if (CheckState == raisedState) return;
            raisedState = CheckState;
            base.OnCheckStateChanged(e);
            StateChangedEventHandler handler = ToggleStateChanged;
            if (handler != null) handler(this, new StateChangedEventArgs(ToggleState));
        }

        /// <summary>Draws the glyph on the reading side (right to left as well, which Mono's CheckBox
        /// does not), then the text.</summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            bool rtl = RightToLeft == RightToLeft.Yes;
            const int glyph = 13;
            Rectangle box = new Rectangle(rtl ? ClientSize.Width - glyph - 1 : 1, (ClientSize.Height - glyph) / 2, glyph, glyph);
            DrawGlyph(e.Graphics, box);
            Rectangle text = new Rectangle(rtl ? 0 : glyph + 4, 0, ClientSize.Width - glyph - 4, ClientSize.Height);
            TextFormatFlags flags = TextFormatFlags.VerticalCenter | (rtl ? TextFormatFlags.Right | TextFormatFlags.RightToLeft : TextFormatFlags.Left);
            TextRenderer.DrawText(e.Graphics, Text, Font, text, Enabled ? ForeColor : SystemColors.GrayText, flags);
        }

        protected virtual void DrawGlyph(Graphics g, Rectangle box)
        {
            ButtonState state = CheckState == CheckState.Checked ? ButtonState.Checked : CheckState == CheckState.Indeterminate ? ButtonState.Checked | ButtonState.Inactive : ButtonState.Normal;
            ControlPaint.DrawCheckBox(g, box, state | (Enabled ? 0 : ButtonState.Inactive));
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadCheckBox : RadToggleButton
    {
        public RadCheckBox() { AutoSize = true; }
    }

    /// <summary>Radio button: a click turns it on, and turning it on turns off the other radio buttons
    /// of the same parent.</summary>
    public partial class RadRadioButton : RadToggleButton
    {
        public RadRadioButton()
        {
            AutoSize = true;
            AutoCheck = false;
        }

        protected override void OnClick(EventArgs e)
        {
            if (!Checked) Checked = true;
            base.OnClick(e);
        }

        protected override void DrawGlyph(Graphics g, Rectangle box)
        {
            ControlPaint.DrawRadioButton(g, box, (Checked ? ButtonState.Checked : ButtonState.Normal) | (Enabled ? 0 : ButtonState.Inactive));
        }

        protected override void OnCheckedChanged(EventArgs e)
        {
            if (Checked && Parent != null)
            {
                foreach (Control c in Parent.Controls)
                {
                    RadRadioButton other = c as RadRadioButton;
                    if (other != null && other != this) other.Checked = false;
                }
            }
            base.OnCheckedChanged(e);
        }
    }

    /// <summary>The button part of a menu button item.</summary>
    public partial class RadButtonElement : RadItem
    {
        public ContentAlignment Alignment { get; set; }
        public int ShadowDepth { get; set; }
    }

    /// <summary>A clickable entry of a drop-down button's menu.</summary>
    public partial class RadMenuButtonItem : RadItem
    {
        private readonly RadButtonElement buttonElement = new RadButtonElement();

        public RadMenuButtonItem()
        {
            // Element tree of the item: fill, border, then the button (the designer reaches it as child 2).
            Children.Add(new RadElement());
            Children.Add(new RadElement());
            Children.Add(buttonElement);
        }

        public event EventHandler Click;

        public RadButtonElement ButtonElement { get { return buttonElement; } }
        public Color BorderHighlightColor { get; set; }
        public RadFitToSizeMode FitToSizeMode { get; set; }

        public void PerformClick()
        {
            if (Enabled && Click != null) Click(this, EventArgs.Empty);
        }
    }

    public partial class RadMenuSeparatorItem : RadItem
    {
    }

    /// <summary>A button that opens a menu of its items when clicked.</summary>
    public partial class RadDropDownButton : Button, ISupportInitialize
    {
        private readonly RadItemOwnerCollection items = new RadItemOwnerCollection();

        public RadItemOwnerCollection Items { get { return items; } }
        public RadDirection DropDownDirection { get; set; } = RadDirection.Down;
        /// <summary>
        /// Only stored; no image is drawn from this markup, unlike Telerik, which renders it as the
        /// button's image.
        /// </summary>
        public string SvgImageXml { get; set; }

        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            ContextMenuStrip menu = new ContextMenuStrip { RightToLeft = RightToLeft };
            foreach (RadItem item in items)
            {
                if (item.Visibility != ElementVisibility.Visible) continue;
                if (item is RadMenuSeparatorItem)
                {
                    menu.Items.Add(new ToolStripSeparator());
                    continue;
                }
                RadMenuButtonItem button = item as RadMenuButtonItem;
                ToolStripMenuItem entry = new ToolStripMenuItem(item.Text) { Enabled = item.Enabled };
                if (item.Font != null) entry.Font = item.Font;
                if (button != null) entry.Click += delegate { button.PerformClick(); };
                menu.Items.Add(entry);
            }
            menu.Closed += delegate { BeginInvoke(new MethodInvoker(menu.Dispose)); };
            ToolStripDropDownDirection direction =
                DropDownDirection == RadDirection.Up ? ToolStripDropDownDirection.AboveRight :
                DropDownDirection == RadDirection.Left ? ToolStripDropDownDirection.Left :
                DropDownDirection == RadDirection.Right ? ToolStripDropDownDirection.Right :
                ToolStripDropDownDirection.BelowRight;
            menu.Show(this, direction == ToolStripDropDownDirection.AboveRight ? new Point(0, 0) : new Point(0, Height), direction);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
