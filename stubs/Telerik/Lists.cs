// Stand-in for Telerik WinControls: list control and list view on a plain WinForms ListBox and ListView.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Telerik.WinControls.Enumerations;
using Telerik.WinControls.UI.Data;

namespace Telerik.WinControls.UI.Data
{
    public partial class PositionChangedEventArgs : EventArgs
    {
        public PositionChangedEventArgs(int position) { Position = position; }
        public int Position { get; private set; }
    }

    public delegate void PositionChangedEventHandler(object sender, PositionChangedEventArgs e);
}

namespace Telerik.WinControls.UI
{
    public partial class RadListDataItem
    {
        public RadListDataItem() { }
        public RadListDataItem(string text) { Text = text; }

        public string Text { get; set; }

        public override string ToString() { return Text; }
    }

    /// <summary>The list's items; every change is handed on to the ListBox that shows them.</summary>
    public partial class RadListDataItemCollection : Collection<RadListDataItem>
    {
        private readonly ListBox.ObjectCollection shown;

        internal RadListDataItemCollection(ListBox.ObjectCollection shown) { this.shown = shown; }

        public RadListDataItem Add(string text)
        {
            RadListDataItem item = new RadListDataItem(text);
            Add(item);
            return item;
        }

        /// <summary>True when an item shows the given text.</summary>
        public bool Contains(string text)
        {
            return this.Any(item => item.Text == text);
        }

        protected override void InsertItem(int index, RadListDataItem item)
        {
            base.InsertItem(index, item);
            shown.Insert(index, item);
        }

        protected override void SetItem(int index, RadListDataItem item)
        {
            base.SetItem(index, item);
            shown[index] = item;
        }

        protected override void RemoveItem(int index)
        {
            base.RemoveItem(index);
            shown.RemoveAt(index);
        }

        protected override void ClearItems()
        {
            base.ClearItems();
            shown.Clear();
        }
    }

    public partial class RadListControl : ListBox, ISupportInitialize
    {
        private readonly RadListDataItemCollection items;
        private SortStyle sortStyle;

        public RadListControl()
        {
            items = new RadListDataItemCollection(base.Items);
            IntegralHeight = false;
        }

        public new event PositionChangedEventHandler SelectedIndexChanged;

        public new RadListDataItemCollection Items { get { return items; } }

        public new RadListDataItem SelectedItem
        {
            get { return SelectedIndex >= 0 && SelectedIndex < items.Count ? items[SelectedIndex] : null; }
        }

        public string ThemeName { get; set; }
        public bool AutoScroll { get; set; }
        public bool AutoSizeItems { get; set; }
        /// <summary>
        /// Only stored in this stub, so the ListBox never colours alternate items, unlike Telerik's
        /// RadListControl, which paints every other item in a second colour when this is true.
        /// </summary>
        public bool EnableAlternatingItemColor { get; set; }
        /// <summary>
        /// Only stored in this stub, so dragging over the list does not scroll it, unlike Telerik,
        /// where this turns on touch-style scrolling by dragging.
        /// </summary>
        public bool EnableKineticScrolling { get; set; }
        public bool ShowItemToolTips { get; set; }

        /// <summary>Only None is used; the items keep the order they were added in.</summary>
        public SortStyle SortStyle { get { return sortStyle; } set { sortStyle = value; } }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            PositionChangedEventHandler handler = SelectedIndexChanged;
            if (handler != null) handler(this, new PositionChangedEventArgs(SelectedIndex));
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class ListViewDetailColumn : ColumnHeader
    {
        public ListViewDetailColumn(string name, string headerText)
        {
            Name = name;
            Text = headerText;
        }

        public string HeaderText { get { return Text; } set { Text = value; } }
    }

    /// <summary>A group of the list view, shown by a WinForms ListViewGroup.</summary>
    public partial class ListViewDataItemGroup
    {
        private readonly ListViewGroup group;

        public ListViewDataItemGroup(string text) { group = new ListViewGroup(text); }

        internal ListViewGroup Group { get { return group; } }
        public string Text { get { return group.Header; } set { group.Header = value; } }
    }

    public partial class ListViewDataItemGroupCollection : Collection<ListViewDataItemGroup>
    {
        private readonly ListViewGroupCollection shown;

        internal ListViewDataItemGroupCollection(ListViewGroupCollection shown) { this.shown = shown; }

        public void AddRange(ListViewDataItemGroup[] groups)
        {
            foreach (ListViewDataItemGroup g in groups) Add(g);
        }

        protected override void InsertItem(int index, ListViewDataItemGroup item)
        {
            base.InsertItem(index, item);
            shown.Insert(index, item.Group);
        }

        protected override void SetItem(int index, ListViewDataItemGroup item)
        {
            shown.Remove(this[index].Group);
            base.SetItem(index, item);
            shown.Insert(index, item.Group);
        }

        protected override void RemoveItem(int index)
        {
            shown.Remove(this[index].Group);
            base.RemoveItem(index);
        }

        protected override void ClearItems()
        {
            base.ClearItems();
            shown.Clear();
        }
    }

    public partial class ListViewDataItem : ListViewItem
    {
        public ListViewDataItem(string text) : base(text) { }
        public ListViewDataItem(string text, string[] values) : base(new[] { text }.Concat(values).ToArray()) { }

        /// <summary>Second colour of a gradient fill; the stand-in fills with BackColor.</summary>
        public Color BackColor2 { get; set; }
        public int NumberOfColors { get; set; }
    }

    public partial class RadListView : ListView, ISupportInitialize
    {
        private readonly ListViewDataItemGroupCollection groups;

        public RadListView()
        {
            // The stub starts in Details view so its columns and groups show, whereas Telerik's
            // RadListView starts in its plain list view type.
            View = View.Details;
            groups = new ListViewDataItemGroupCollection(base.Groups);
        }

        public new ListViewDataItemGroupCollection Groups { get { return groups; } }

        public bool AllowEdit { get { return LabelEdit; } set { LabelEdit = value; } }
        public bool ShowGridLines { get { return GridLines; } set { GridLines = value; } }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
