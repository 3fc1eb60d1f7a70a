using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Tools.UC
{
    /// <summary>
    /// Lets the user pick the columns of an export. The list comes as entries
    /// ";header:flag:ordinal" (flag 1 = a column shown in the grid, ticked at the start; 2 = a
    /// hidden one); the caller then asks IsSelected and ColName by the column's ordinal.
    /// </summary>
    public class SelectFieldsForExport : Form
    {
        private readonly CheckedListBox lbFields = new CheckedListBox();
        private readonly List<int> Ordinals = new List<int>();
        private readonly Dictionary<int, string> Names = new Dictionary<int, string>();

        public SelectFieldsForExport(string FieldsList)
        {
            foreach (string entry in FieldsList.Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries))
            {
                // The header text may hold ':' itself, so the flag and the ordinal are read from the right.
                int OrdinalAt = entry.LastIndexOf(':');
                int FlagAt = entry.LastIndexOf(':', OrdinalAt - 1);
                int Ordinal = int.Parse(entry.Substring(OrdinalAt + 1));
                string Header = entry.Substring(0, FlagAt);
                Ordinals.Add(Ordinal);
                Names[Ordinal] = Header;
                lbFields.Items.Add(Header, entry.Substring(FlagAt + 1, OrdinalAt - FlagAt - 1) == "1");
            }
            lbFields.Dock = DockStyle.Fill;
            lbFields.CheckOnClick = true;
            Button btnOk = new Button { Text = "&تایید", DialogResult = DialogResult.OK };
            Button btnCancel = new Button { Text = "ا&نصراف", DialogResult = DialogResult.Cancel };
            FlowLayoutPanel pnlButtons = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = 36 };
            pnlButtons.Controls.Add(btnOk);
            pnlButtons.Controls.Add(btnCancel);
            Controls.Add(lbFields);
            Controls.Add(pnlButtons);
            AcceptButton = btnOk;
            CancelButton = btnCancel;
            Text = "انتخاب ستونهای خروجی";
            RightToLeft = RightToLeft.Yes;
            StartPosition = FormStartPosition.CenterParent;
            ClientSize = new Size(320, 420);
        }

        /// <summary>True when the column with this ordinal is ticked.</summary>
        public bool IsSelected(int Ordinal)
        {
            int i = Ordinals.IndexOf(Ordinal);
            return i >= 0 && lbFields.GetItemChecked(i);
        }

        /// <summary>Unticks the column with this ordinal, e.g. once it has been taken.</summary>
        public void UnSelect(int Ordinal)
        {
            int i = Ordinals.IndexOf(Ordinal);
            if (i >= 0) lbFields.SetItemChecked(i, false);
        }

        /// <summary>The title the column with this ordinal gets in the export.</summary>
        public string ColName(int Ordinal)
        {
            return Names[Ordinal];
        }
    }
}
