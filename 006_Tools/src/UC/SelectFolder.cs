/*
 * Lets the user pick a folder path by typing, with directory autocomplete, or through a folder
 * browser seeded with the current text. Through the Language helper, the keyboard layout is
 * Persian while the box has focus or the browser is open, and English afterwards.
 */
using DorraTia;
using ComponentFactory.Krypton.Toolkit;
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Tools.UC
{
	public class SelectFolder : UserControl
	{
		private KryptonTextBox txtFolder;

		private KryptonButton btnSelect;

		private System.ComponentModel.IContainer components;

		[System.ComponentModel.Category("Data")]
		public string SelectedFolder
		{
			get
			{
				return this.txtFolder.Text;
			}
			set
			{
				this.txtFolder.Text = value;
			}
		}

		public SelectFolder()
		{
			InitializeComponent();
		}

		private void btnSelect_Click(object sender, EventArgs e)
		{
			FolderBrowserDialog folderBrowserDialog = new FolderBrowserDialog();
			folderBrowserDialog.Description = "ÇäÊÎÇÈ ãÍá ãæÑÏ äÙÑ";
			folderBrowserDialog.ShowNewFolderButton = true;
			folderBrowserDialog.SelectedPath = this.txtFolder.Text;
			Language.Keyboard = Language.Keyboards.Persian;
			folderBrowserDialog.ShowDialog();
			Language.Keyboard = Language.Keyboards.English;
			// The dialog result is not checked; a blank SelectedPath leaves the text as it was.
			if (folderBrowserDialog.SelectedPath.Trim().Length > 0)
			{
				this.txtFolder.Text = folderBrowserDialog.SelectedPath;
			}
			folderBrowserDialog.Dispose();
		}

		private void txtFolder_Enter(object sender, EventArgs e)
		{
			Language.Keyboard = Language.Keyboards.Persian;
		}

		private void txtFolder_Leave(object sender, EventArgs e)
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
			this.txtFolder = new ComponentFactory.Krypton.Toolkit.KryptonTextBox();
			this.btnSelect = new ComponentFactory.Krypton.Toolkit.KryptonButton();
			base.SuspendLayout();
			this.txtFolder.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend;
			this.txtFolder.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystemDirectories;
			this.txtFolder.Dock = System.Windows.Forms.DockStyle.Fill;
			this.txtFolder.Location = new System.Drawing.Point(65, 1);
			this.txtFolder.Margin = new System.Windows.Forms.Padding(4);
			this.txtFolder.MaxLength = 1000;
			this.txtFolder.Multiline = true;
			this.txtFolder.Name = "txtFolder";
			this.txtFolder.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.txtFolder.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
			this.txtFolder.Size = new System.Drawing.Size(325, 27);
			this.txtFolder.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom;
			this.txtFolder.StateCommon.Border.Rounding = 4;
			this.txtFolder.StateCommon.Border.Width = 1;
			this.txtFolder.StateCommon.Content.Font = new System.Drawing.Font("Arial", 12f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 178);
			this.txtFolder.TabIndex = 0;
			this.txtFolder.Text = "c:\\";
			this.txtFolder.WordWrap = false;
			this.txtFolder.Enter += new System.EventHandler(txtFolder_Enter);
			this.txtFolder.Leave += new System.EventHandler(txtFolder_Leave);
			this.btnSelect.Dock = System.Windows.Forms.DockStyle.Left;
			this.btnSelect.Location = new System.Drawing.Point(1, 1);
			this.btnSelect.Name = "btnSelect";
			this.btnSelect.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
			this.btnSelect.Size = new System.Drawing.Size(64, 27);
			this.btnSelect.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom;
			this.btnSelect.StateCommon.Border.GraphicsHint = ComponentFactory.Krypton.Toolkit.PaletteGraphicsHint.AntiAlias;
			this.btnSelect.StateCommon.Border.Rounding = 7;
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
			base.Controls.Add(this.txtFolder);
			base.Controls.Add(this.btnSelect);
			base.Font = new System.Drawing.Font("Tahoma", 12f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 178);
			base.Margin = new System.Windows.Forms.Padding(4);
			base.Name = "SelectFolder";
			base.Padding = new System.Windows.Forms.Padding(1);
			base.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
			base.Size = new System.Drawing.Size(391, 29);
			base.ResumeLayout(false);
			base.PerformLayout();
		}
	}
}
