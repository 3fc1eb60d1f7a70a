// Stand-in for Telerik WinControls: labels, panels, group boxes, collapsible and popup panels, data
// layout, separator, scroll bar, progress bar and calculator box, on plain WinForms controls.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    public partial class RadLabel : Label, ISupportInitialize
    {
        public RadLabel() { AutoSize = true; }

        public ContentAlignment TextAlignment { get { return TextAlign; } set { TextAlign = value; } }
        public ContentAlignment ImageAlignment { get { return ImageAlign; } set { ImageAlign = value; } }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadPanel : Panel, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadGroupBox : GroupBox, ISupportInitialize
    {
        public string HeaderText { get { return Text; } set { Text = value; } }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>The inner panel that holds a container's controls.</summary>
    public partial class RadPanelContainer : Panel
    {
    }

    /// <summary>A panel under a header; clicking the header collapses the panel to the header or
    /// expands it again.</summary>
    public partial class RadCollapsiblePanel : Control, ISupportInitialize
    {
        private readonly Button header = new Button { Dock = DockStyle.Top, Height = 24, FlatStyle = FlatStyle.Flat, TextAlign = ContentAlignment.MiddleLeft };
        private readonly RadPanelContainer panelContainer = new RadPanelContainer { Dock = DockStyle.Fill };
        private int expandedHeight;

        public RadCollapsiblePanel()
        {
            Controls.Add(panelContainer);
            Controls.Add(header);
            header.Click += delegate { if (IsExpanded) Collapse(); else Expand(); };
        }

        public RadPanelContainer PanelContainer { get { return panelContainer; } }
        public string HeaderText { get { return header.Text; } set { header.Text = value; } }
        /// <summary>
        /// Only stored in this stub: Collapse always shrinks the control to the header at the top,
        /// unlike Telerik, where the panel collapses and expands toward the direction set here.
        /// </summary>
        public RadDirection ExpandDirection { get; set; } = RadDirection.Down;
        public RadEasingType AnimationEasingType { get; set; }
        public Rectangle OwnerBoundsCache { get; set; }
        public bool AutoScroll { get { return panelContainer.AutoScroll; } set { panelContainer.AutoScroll = value; } }
        private bool IsExpanded = true;

        private void Collapse()
        {
            if (!IsExpanded) return;
            expandedHeight = Height;
            panelContainer.Visible = false;
            IsExpanded = false;
            Height = header.Height;
        }

        private void Expand()
        {
            if (IsExpanded) return;
            panelContainer.Visible = true;
            IsExpanded = true;
            Height = expandedHeight;
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A control whose content sits in its PanelContainer.</summary>
    public partial class RadPopupContainer : Control, ISupportInitialize
    {
        private readonly RadPanelContainer panelContainer = new RadPanelContainer { Dock = DockStyle.Fill };

        public RadPopupContainer() { Controls.Add(panelContainer); }

        public RadPanelContainer PanelContainer { get { return panelContainer; } }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>Places each item's control at the item's bounds.</summary>
    public partial class LayoutControlItem : RadItem
    {
        public Control AssociatedControl { get; set; }
        public Rectangle Bounds { get; set; }
    }

    public partial class RadLayoutControl : Panel, ISupportInitialize
    {
        private readonly RadItemOwnerCollection items = new RadItemOwnerCollection();

        public RadItemOwnerCollection Items { get { return items; } }
        public bool AllowResize { get; set; }
        public bool DrawBorder { get; set; }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            foreach (RadItem item in items)
            {
                LayoutControlItem layoutItem = item as LayoutControlItem;
                if (layoutItem != null && layoutItem.AssociatedControl != null && !layoutItem.Bounds.IsEmpty)
                    layoutItem.AssociatedControl.Bounds = layoutItem.Bounds;
            }
        }

        public void BeginInit() { }
        public void EndInit() { PerformLayout(); }
    }

    public partial class RadDataLayout : Control, ISupportInitialize
    {
        private readonly RadLayoutControl layoutControl = new RadLayoutControl { Dock = DockStyle.Fill };

        public RadDataLayout() { Controls.Add(layoutControl); }

        public RadLayoutControl LayoutControl { get { return layoutControl; } }
        /// <summary>
        /// Only stored in this stub, which builds no items of its own, unlike Telerik's
        /// RadDataLayout, which gives the editors it generates this height.
        /// </summary>
        public int ItemDefaultHeight { get; set; }
        public bool AutoScroll { get { return layoutControl.AutoScroll; } set { layoutControl.AutoScroll = value; } }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A line that divides controls.</summary>
    public partial class RadSeparator : Label, ISupportInitialize
    {
        private Orientation orientation = Orientation.Horizontal;

        public RadSeparator() { BorderStyle = BorderStyle.Fixed3D; }

        /// <summary>
        /// Only stored in this stub, which always draws the same sunken border, unlike Telerik's
        /// RadSeparator, which draws its line across or down by this setting.
        /// </summary>
        public Orientation Orientation { get { return orientation; } set { orientation = value; } }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadHScrollBar : HScrollBar, ISupportInitialize
    {
        public bool AllowShowFocusCues { get; set; }
        public bool ShowItemToolTips { get; set; }
        public bool UseCompatibleTextRendering { get; set; }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadProgressBar : ProgressBar, ISupportInitialize
    {
        /// <summary>The bar's (first) value.</summary>
        public int Value1 { get { return Value; } set { Value = value; } }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A number box; Value is the number in its text.</summary>
    public partial class RadCalculatorDropDown : TextBox, ISupportInitialize
    {
        /// <summary>
        /// The stub is a plain text box with no calculator drop-down, unlike Telerik's control;
        /// text that does not parse as a number reads as 0.
        /// </summary>
        public decimal Value
        {
            get
            {
                decimal v;
                return decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, out v) ? v : 0m;
            }
            set { Text = value.ToString(CultureInfo.CurrentCulture); }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
