/*
 * Lets the user pick a file path either by typing, with file-system autocomplete, or through an
 * open-file dialog. The path lives only in the text box that SelectedFile reads and writes.
 * Through the Language helper, the keyboard layout switches to Persian while the box has focus or
 * the dialog is open, then back to English.
 */
using DorraTia;
using ComponentFactory.Krypton.Toolkit;
using System;
using System.ComponentModel;
using System.IO;
using System.Windows.Forms;

namespace Tools.UC
{
	public class SelectFile : UserControl
	{
		private KryptonTextBox txtFile;

		private KryptonButton btnSelect;

		/// <summary>
		/// Uses the OpenFileDialog "label|pattern" format; it is applied only when the dialog
		/// opens.
		/// </summary>
		private string FileFilter = "Text Files(*.txt)|*.txt";

		private System.ComponentModel.IContainer components;

		[System.ComponentModel.Category("Data")]
		public string SelectedFile
		{
			get
			{
				return this.txtFile.Text;
			}
			set
			{
				this.txtFile.Text = value;
			}
		}

		public string Filter
		{
			get
			{
				return this.FileFilter;
			}
			set
			{
				this.FileFilter = value;
			}
		}

		public SelectFile()
		{
			InitializeComponent();
		}

		private void btnSelect_Click(object sender, EventArgs e)
		{
			OpenFileDialog openFileDialog = new OpenFileDialog();
			openFileDialog.Title = "انتخاب فایل مورد نظر";
			// Seeds the dialog with the current file if it exists, otherwise opens in the typed
			// folder if that exists.
			if (File.Exists(this.txtFile.Text))
			{
				openFileDialog.FileName = this.txtFile.Text;
			}
			else if (Directory.Exists(this.txtFile.Text))
			{
				openFileDialog.InitialDirectory = this.txtFile.Text;
			}
			openFileDialog.DefaultExt = "txt";
			openFileDialog.Filter = this.FileFilter;
			openFileDialog.Multiselect = true;
			Language.Keyboard = Language.Keyboards.Persian;
			DialogResult dialogResult = openFileDialog.ShowDialog();
			Language.Keyboard = Language.Keyboards.English;
			if (dialogResult == DialogResult.OK)
			{
				// Multiselect is on, but only FileName, the first selected file, is kept.
				this.txtFile.Text = openFileDialog.FileName;
			}
			openFileDialog.Dispose();
		}

		private void txtFile_Enter(object sender, EventArgs e)
		{
			Language.Keyboard = Language.Keyboards.Persian;
		}

		private void txtFile_Leave(object sender, EventArgs e)
		{
			Language.Keyboard = Language.Keyboards.English;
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
			this.txtFile = new ComponentFactory.Krypton.Toolkit.KryptonTextBox();
			this.btnSelect = new ComponentFactory.Krypton.Toolkit.KryptonButton();
			base.SuspendLayout();
			this.txtFile.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend;
			this.txtFile.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem;
			this.txtFile.Dock = System.Windows.Forms.DockStyle.Fill;
			this.txtFile.Location = new System.Drawing.Point(65, 1);
			this.txtFile.Margin = new System.Windows.Forms.Padding(4);
			this.txtFile.MaxLength = 1000;
			this.txtFile.Multiline = true;
			this.txtFile.Name = "txtFile";
			this.txtFile.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.txtFile.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
			this.txtFile.Size = new System.Drawing.Size(325, 27);
			this.txtFile.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom;
			this.txtFile.StateCommon.Border.Rounding = 4;
			this.txtFile.StateCommon.Border.Width = 1;
			this.txtFile.StateCommon.Content.Font = new System.Drawing.Font("Arial", 12f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 178);
			this.txtFile.TabIndex = 0;
			this.txtFile.Text = "c:\\";
			this.txtFile.WordWrap = false;
			this.txtFile.Enter += new System.EventHandler(txtFile_Enter);
			this.txtFile.Leave += new System.EventHandler(txtFile_Leave);
			this.btnSelect.Dock = System.Windows.Forms.DockStyle.Left;
			this.btnSelect.Location = new System.Drawing.Point(1, 1);
			this.btnSelect.Name = "btnSelect";
			this.btnSelect.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
			this.btnSelect.Size = new System.Drawing.Size(64, 27);
			this.btnSelect.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom;
			this.btnSelect.StateCommon.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.AntiAlias;
			this.btnSelect.StateCommon.Border.Rounding = 10;
			this.btnSelect.StateCommon.Content.ShortText.Font = new System.Drawing.Font("Tahoma", 9f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 178);
			this.btnSelect.TabIndex = 1;
			this.btnSelect.Text = "&انتخاب...";
			this.btnSelect.Values.ExtraText = "";
			this.btnSelect.Values.Image = null;
			this.btnSelect.Values.ImageStates.ImageCheckedNormal = null;
			this.btnSelect.Values.ImageStates.ImageCheckedPressed = null;
			this.btnSelect.Values.ImageStates.ImageCheckedTracking = null;
			this.btnSelect.Values.Text = "&انتخاب...";
			this.btnSelect.Click += new System.EventHandler(btnSelect_Click);
			base.AutoScaleDimensions = new System.Drawing.SizeF(9f, 19f);
			base.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			base.Controls.Add(this.txtFile);
			base.Controls.Add(this.btnSelect);
			base.Font = new System.Drawing.Font("Tahoma", 12f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 178);
			base.Margin = new System.Windows.Forms.Padding(4);
			base.Name = "SelectFile";
			base.Padding = new System.Windows.Forms.Padding(1);
			base.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
			base.Size = new System.Drawing.Size(391, 29);
			base.ResumeLayout(false);
			base.PerformLayout();
		}
	}
}
