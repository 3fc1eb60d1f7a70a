/*
 * Pairs a code box with a title box, so that entering either one fills in the other from a
 * fixed-size table of code, name and ID entries. Callers fill table slots through the integer
 * indexer and then call LoadValues to feed both boxes' autocomplete lists. The Validating handlers
 * look up the partner value: ValidateCode maps a code to its name, and txtTitle_Validating maps a
 * name back to a code through CheckCode. Each handler skips its blocking check when focus is
 * moving into the partner box. Errors show through one ErrorProvider, beside the box at fault.
 */
using DorraTia;
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Tools.UC
{
	public class SelectCodeTitles : UserControl
	{
		/// <summary>
		/// The capacity of the three parallel arrays below; slot i of each describes one entry, and
		/// indexes outside 0..MaxItemLen-1 are rejected.
		/// </summary>
		private int MaxItemLen;

		private string[] ItemNames;

		private string[] ItemCodes;

		private long[] ItemIDs;

		private System.Windows.Forms.ErrorProvider errorProvider1;

		public TextBox txtCode;

		public TextBox txtTitle;

		[EditorBrowsable(EditorBrowsableState.Always)]
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
		public new Color BackColor
		{
			get
			{
				// Reads only the title box, because the setter keeps both boxes the same colour.
				return this.txtTitle.BackColor;
			}
			set
			{
				this.txtTitle.BackColor = value;
				this.txtCode.BackColor = value;
			}
		}

		[System.Runtime.CompilerServices.IndexerName("Items")]
		public string this[int index]
		{
			get
			{
				if (index < 0 || index >= this.MaxItemLen)
				{
					return "";
				}
				// Rebuilds "code,name" and adds ",id" only when the ID is non-zero, so "A1,Oil,45"
				// reads back unchanged and "A1,Oil,0" reads back as "A1,Oil".
				return this.ItemCodes[index] + "," + this.ItemNames[index] + ((this.ItemIDs[index] == 0L) ? "" : ("," + this.ItemIDs[index].ToString()));
			}
			set
			{
				if (index >= 0 && index < this.MaxItemLen)
				{
					// The value is expected as "code,name" or "code,name,id"; the name is
					// normalised through Language.StandardText, and an ID that fails to parse is
					// left at 0.
					this.ItemCodes[index] = value.Split(',')[0];
					this.ItemNames[index] = Language.StandardText(value.Split(',')[1]);
					this.ItemIDs[index] = 0L;
					if (value.Split(',').Length > 2)
					{
						long.TryParse(value.Split(',')[2], out this.ItemIDs[index]);
					}
					this.errorProvider1.SetError(this.txtCode, "");
					return;
				}
				// Out-of-range writes store nothing and only raise an error icon on the code box.
				this.errorProvider1.SetError(this.txtCode, "تعداد «" + index.ToString() + "» بیش از حداکثر «" + this.MaxItemLen.ToString() + "» شده است.");
			}
		}

		[System.Runtime.CompilerServices.IndexerName("Items")]
		public string this[string Code]
		{
			get
			{
				for (int i = 0; i < this.MaxItemLen; i++)
				{
					// Returns the name of the first slot whose trimmed code matches; slots still
					// null (default constructor without Initialize) are skipped.
					if (this.ItemNames[i] != null && this.ItemCodes[i] != null && this.ItemCodes[i].Trim().CompareTo(Code.Trim()) == 0)
					{
						return this.ItemNames[i];
					}
				}
				return "";
			}
		}

		public string ValueCode
		{
			get
			{
				return this.txtCode.Text;
			}
			set
			{
				// Writes and revalidates only when the trimmed text actually differs; ShowErr
				// false fills the title silently.
				if (this.txtCode.Text.Trim() != value.Trim())
				{
					this.txtCode.Text = value.Trim();
					this.ValidateCode(false);
				}
			}
		}

		public string ValueTitle
		{
			get
			{
				return this.txtTitle.Text;
			}
			set
			{
				if ((!(this.txtTitle.Text == value)))
                {
					this.txtTitle.Text = value;
					txtTitle_Validating(null, null);
				}
			}
		}

		public long ValueID
		{
			get
			{
				for (int i = 0; i < this.MaxItemLen; i++)
				{
					// Finds the first slot whose trimmed code equals the code box text; 0 means no
					// match.
					if (this.ItemNames[i] != null && this.ItemCodes[i] != null && this.ItemCodes[i].Trim().CompareTo(this.txtCode.Text) == 0)
					{
						return this.ItemIDs[i];
					}
				}
				return 0L;
			}
		}

		private System.ComponentModel.IContainer components;

		public SelectCodeTitles()
		{
			// These slots stay null until Initialize is called, which the lookups tolerate by
			// skipping null entries.
			this.MaxItemLen = 10000;
			InitializeComponent();
			this.ItemCodes = new string[this.MaxItemLen];
			this.ItemNames = new string[this.MaxItemLen];
			this.ItemIDs = new long[this.MaxItemLen];
		}

		public void Initialize()
		{
			for (int i = 0; i < this.MaxItemLen; i++)
			{
				this.ItemCodes[i] = "";
				this.ItemNames[i] = "";
				this.ItemIDs[i] = 0L;
			}
		}

		public SelectCodeTitles(int ItemLen)
		{
			this.MaxItemLen = ItemLen;
			InitializeComponent();
			this.ItemCodes = new string[this.MaxItemLen];
			this.ItemNames = new string[this.MaxItemLen];
			this.ItemIDs = new long[this.MaxItemLen];
			// Unlike the default constructor, every slot starts as empty strings and ID 0.
			this.Initialize();
		}

		public string CheckCode(string Title, string Code)
		{
			// Keeps the current code if it already maps to this title; otherwise it takes the
			// first slot whose trimmed name matches, else "".
			if ((Title == this[Code]))
			{
				return Code;
			}
			for (int i = 0; i < this.MaxItemLen; i++)
			{
				if (this.ItemNames[i] != null && this.ItemCodes[i] != null && this.ItemNames[i].Trim().CompareTo(Title.Trim()) == 0)
				{
					return this.ItemCodes[i];
				}
			}
			return "";
		}

		public int LoadValues()
		{
			this.txtCode.AutoCompleteCustomSource.Clear();
			this.txtTitle.AutoCompleteCustomSource.Clear();
			// Replaces the designer's sample suggestions; it must be rerun after the slots change
			// for autocomplete to see them.
			this.txtCode.AutoCompleteCustomSource.AddRange(this.ItemCodes);
			this.txtTitle.AutoCompleteCustomSource.AddRange(this.ItemNames);
			return this.txtTitle.AutoCompleteCustomSource.Count;
		}

		private void txtTitle_Validating(object sender, CancelEventArgs e)
		{
			this.errorProvider1.SetError(this.txtCode, "");
			this.errorProvider1.SetError(this.txtTitle, "");
			// An empty title is flagged but not cancelled, so the user can still leave the box.
			if (this.txtTitle.Text.Trim().Length == 0)
			{
				this.errorProvider1.SetError(this.txtTitle, "\nنام را مشخص نمایید!\n");
				return;
			}
			this.txtCode.Text = this.CheckCode(this.txtTitle.Text, this.txtCode.Text);
			// When the user is tabbing into the code box, no error is forced yet; the code box's
			// own validation decides.
			if (this.ActiveControl == this.txtCode)
			{
				return;
			}
			if (this.txtCode.Text.Trim().Length == 0)
			{
				this.errorProvider1.SetError(this.txtTitle, "\nنام را مشخص نمایید!\nبرای خروج از این قسمت متن وارد شده را حذف کنید.\n");
				// e is null when ValueTitle calls this handler directly, so there is no event to
				// cancel.
				if (e != null)
				{
					e.Cancel = true;
				}
			}
		}

		private void txtCode_Validating(object sender, CancelEventArgs e)
		{
			// Cancelling keeps focus in the code box until the code maps to a name or is cleared.
			e.Cancel = !this.ValidateCode(true);
		}

		public bool ValidateCode(bool ShowErr = true)
		{
			this.errorProvider1.SetError(this.txtCode, "");
			this.errorProvider1.SetError(this.txtTitle, "");
			if (this.txtCode.Text.Trim().Length == 0)
			{
				this.txtTitle.Text = "";
				if (ShowErr)
				{
					this.errorProvider1.SetError(this.txtCode, "\nکد مشخص نشده است!\n");
				}
				// A blank code counts as valid, so the user can leave after deleting the text; it
				// also clears the title.
				return true;
			}
			this.txtTitle.Text = this[this.txtCode.Text];
			// When focus is going to the title box, a code with no matching name is allowed so the
			// user can pick by title instead.
			if (this.ActiveControl == this.txtTitle)
			{
				return true;
			}
			if (this.txtTitle.Text.Trim().Length == 0)
			{
				if (ShowErr)
				{
					this.errorProvider1.SetError(this.txtCode, "\nکد مشخص نشده است!\nبرای خروج از این قسمت متن وارد شده را حذف کنید.\n");
				}
				return false;
			}
			return true;
		}

		private void txtTitle_TextChanged(object sender, EventArgs e)
		{
			string text = Language.StandardText(this.txtTitle.Text);
			if (this.txtTitle.Text != text)
			{
				int selectionStart = this.txtTitle.SelectionStart;
				// Assigning Text raises TextChanged again, but the second pass finds the text
				// already normalised and stops; the caret position is then restored where it still
				// fits.
				this.txtTitle.Text = text;
				if (this.txtTitle.SelectionStart != selectionStart && selectionStart <= this.txtTitle.Text.Length)
				{
					this.txtTitle.SelectionStart = selectionStart;
				}
			}
		}

		private void All_MouseDown(object sender, MouseEventArgs e)
		{
			// Re-raises clicks on the inner boxes as the control's own events so that handlers on
			// the host see them.
			this.OnMouseDown(e);
		}

		private void All_MouseClick(object sender, MouseEventArgs e)
		{
			this.OnMouseClick(e);
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && this.components != null)
			{
				this.components.Dispose();
			}
			base.Dispose(disposing);
		}

		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.txtCode = new System.Windows.Forms.TextBox();
			this.txtTitle = new System.Windows.Forms.TextBox();
			this.errorProvider1 = new System.Windows.Forms.ErrorProvider(this.components);
			((System.ComponentModel.ISupportInitialize)this.errorProvider1).BeginInit();
			base.SuspendLayout();
			this.txtCode.AutoCompleteCustomSource.AddRange(new string[]
			{
				"12345678",
				"23047856",
				"23476672",
				"23492389",
				"23847623",
				"34028374",
				"34507834",
				"38475678"
			});
			this.txtCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend;
			this.txtCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource;
			this.txtCode.Dock = System.Windows.Forms.DockStyle.Left;
			this.errorProvider1.SetIconAlignment(this.txtCode, System.Windows.Forms.ErrorIconAlignment.TopLeft);
			this.errorProvider1.SetIconPadding(this.txtCode, -18);
			this.txtCode.Location = new System.Drawing.Point(1, 1);
			this.txtCode.Name = "txtCode";
			this.txtCode.Size = new System.Drawing.Size(84, 27);
			this.txtCode.TabIndex = 1;
			this.txtCode.TabStop = false;
			this.txtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txtCode.MouseDown += new System.Windows.Forms.MouseEventHandler(All_MouseDown);
			this.txtCode.Validating += new System.ComponentModel.CancelEventHandler(txtCode_Validating);
			this.txtTitle.AutoCompleteCustomSource.AddRange(new string[]
			{
				"وزارت نفت",
				"گمرک",
				"آموزش و پرورش",
				"نیرو انتظامی",
				"دانشگاه\u200Cها",
				"وزارت آموزش و پرورش",
				"وزارت آموزش عالی"
			});
			this.txtTitle.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend;
			this.txtTitle.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource;
			this.txtTitle.Dock = System.Windows.Forms.DockStyle.Fill;
			this.errorProvider1.SetIconAlignment(this.txtTitle, System.Windows.Forms.ErrorIconAlignment.TopRight);
			this.errorProvider1.SetIconPadding(this.txtTitle, -18);
			this.txtTitle.Location = new System.Drawing.Point(85, 1);
			this.txtTitle.Name = "txtTitle";
			this.txtTitle.Size = new System.Drawing.Size(246, 27);
			this.txtTitle.TabIndex = 0;
			this.txtTitle.MouseClick += new System.Windows.Forms.MouseEventHandler(All_MouseClick);
			this.txtTitle.TextChanged += new System.EventHandler(txtTitle_TextChanged);
			this.txtTitle.MouseDown += new System.Windows.Forms.MouseEventHandler(All_MouseDown);
			this.txtTitle.Validating += new System.ComponentModel.CancelEventHandler(txtTitle_Validating);
			this.errorProvider1.BlinkRate = 100;
			this.errorProvider1.ContainerControl = this;
			this.errorProvider1.RightToLeft = true;
			base.AutoScaleDimensions = new System.Drawing.SizeF(9f, 19f);
			base.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			base.Controls.Add(this.txtTitle);
			base.Controls.Add(this.txtCode);
			base.DoubleBuffered = true;
			base.Font = new System.Drawing.Font("Tahoma", 12f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 178);
			base.Margin = new System.Windows.Forms.Padding(4);
			base.Name = "SelectCodeTitles";
			base.Padding = new System.Windows.Forms.Padding(1);
			base.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
			base.Size = new System.Drawing.Size(332, 30);
			((System.ComponentModel.ISupportInitialize)this.errorProvider1).EndInit();
			base.ResumeLayout(false);
			base.PerformLayout();
		}
	}
}
