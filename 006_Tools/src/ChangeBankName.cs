/*
 * A dialog for a bank name the caller has rejected: the user picks one bank from a fixed set of
 * options and can also store the rejected name as an alias on the chosen bank row. The public
 * constructor stores the trimmed name, fills in the labels and preselects an option by keyword.
 * The Load handler fills dtBank from the database. After the dialog closes, the caller reads
 * SelectedBank, or SelectedBankID and SelectedBankName, which go through it. Every read of
 * SelectedBank looks up the row again and may add the alias and save it, so AliasAded is reliable
 * only after that read.
 */
using System;
using DorraTia;
using DBAccess;
using System.Data;

namespace Tools
{
    /// <summary>
    /// با این فرم می توان نام قبلی بانکی را به نام جدید تغییر داد
    /// </summary>
    public class ChangeBankName : BaseForm
    {
        private ComponentFactory.Krypton.Toolkit.KryptonGroup kryptonGroup2;
        private System.Windows.Forms.Button btnCancel;
        private ComponentFactory.Krypton.Toolkit.KryptonPanel kryptonPanel1;
        private System.Windows.Forms.Button btnOk;
        private System.Windows.Forms.Label lblTitle;
        private System.Windows.Forms.Label label2;
        /// <summary>
        /// Fills dtBank when the form loads, and writes back the alias changes that SelectedBank
        /// makes.
        /// </summary>
        private DBAccess.dsMainTableAdapters.BankTableAdapter daBanks;
        private System.ComponentModel.IContainer components = null;
        private System.Windows.Forms.RadioButton rbSepah;
        private System.Windows.Forms.RadioButton rbTejarat;
        private System.Windows.Forms.RadioButton rbKeshavarzi;
        private System.Windows.Forms.RadioButton rbRefah;
        private System.Windows.Forms.RadioButton rbMaskan;
        private System.Windows.Forms.RadioButton rbSaderat;
        private System.Windows.Forms.RadioButton rbMellat;
        private System.Windows.Forms.RadioButton rbMelli;
        /// <summary>
        /// Unchecking this box stops SelectedBank from adding the alias. SelectedBank also unchecks
        /// it when there is no room left in the aliases column.
        /// </summary>
        private System.Windows.Forms.CheckBox cbUseAsAlias;
        private System.Windows.Forms.RadioButton rbMarkazi;
        private System.Windows.Forms.RadioButton rbTavon;
        private System.Windows.Forms.RadioButton rbPostBank;
        private System.Windows.Forms.RadioButton rbToseSaderat;
        private System.Windows.Forms.RadioButton rbSanatMadan;
        private System.Windows.Forms.RadioButton rbAnsar;
        private System.Windows.Forms.RadioButton rbMehrIran;
        private System.Windows.Forms.RadioButton rbSarmayeh;
        private System.Windows.Forms.RadioButton rbPasarghad;
        private System.Windows.Forms.RadioButton rbEghtesad;
        private System.Windows.Forms.RadioButton rbParsian;
        private System.Windows.Forms.RadioButton rbKarAfarin;
        private System.Windows.Forms.RadioButton rbResalat;
        private System.Windows.Forms.RadioButton rbDay;
        /// <summary>
        /// The caller's bank name after trimming. It is used in the labels, in keyword matching and
        /// as the alias text.
        /// </summary>
        private string UserBankName = "";

        /// <summary>
        /// زمانی که تعمیین می شود که نام بانک نمی بایست قبول شود این فرم بالا می آید و نام جدید را انتخاب می نماییم.
        /// </summary>
        private ChangeBankName() { InitializeComponent(); }

        public ChangeBankName(string BankName, string ShobehName, bool CheckAlias)
        {
            // Must run first, because the lines below set properties on controls that it creates.
            InitializeComponent();
            // Overrides the checked default set in the designer with the caller's choice.
            cbUseAsAlias.Checked = CheckAlias;
            UserBankName = BankName.Trim();
            lblTitle.Text = "بانک به نام «" + UserBankName + "» قابل قبول نیست.\nنام شعبه:" + ShobehName;
            cbUseAsAlias.Text = "نام «" + UserBankName + "» به عنوان «نام دیگر» بانک انتخاب شده منظور شود.";

            // Clears the options before keyword matching, so a name with no matching keyword
            // leaves no bank preselected.
            rbAnsar.Checked = false;
            rbEghtesad.Checked = false;
            rbKarAfarin.Checked = false;
            rbKeshavarzi.Checked = false;
            rbMarkazi.Checked = false;
            rbMaskan.Checked = false;
            rbMehrIran.Checked = false;
            rbMellat.Checked = false;
            rbMelli.Checked = false;
            rbParsian.Checked = false;
            rbParsian.Checked = false;
            rbPostBank.Checked = false;
            rbRefah.Checked = false;
            rbResalat.Checked = false;
            rbSaderat.Checked = false;
            rbSanatMadan.Checked = false;
            rbSarmayeh.Checked = false;
            rbSepah.Checked = false;
            rbTavon.Checked = false;
            rbTejarat.Checked = false;
            rbToseSaderat.Checked = false;
            rbDay.Checked = false;


            // Only the keywords go through Language.StandardText; the user's name is compared as
            // trimmed. The tests run in order and a later match wins, because checking a radio
            // button unchecks its siblings in the same panel. For example, a name containing the
            // two-word keyword tested further down also contains the single word tested here, and
            // the later test leaves the two-word option checked.
            if (UserBankName.Contains(Language.StandardText("ملی"))) rbMelli.Checked = true;
            if (UserBankName.Contains(Language.StandardText("ملت"))) rbMellat.Checked = true;
            if (UserBankName.Contains(Language.StandardText("صادرات"))) rbSaderat.Checked = true;
            if (UserBankName.Contains(Language.StandardText("مسکن"))) rbMaskan.Checked = true;
            if (UserBankName.Contains(Language.StandardText("رفاه"))) rbRefah.Checked = true;
            if (UserBankName.Contains(Language.StandardText("کشاورزی"))) rbKeshavarzi.Checked = true;
            if (UserBankName.Contains(Language.StandardText("تجارت"))) rbTejarat.Checked = true;
            if (UserBankName.Contains(Language.StandardText("سپه"))) rbSepah.Checked = true;
            if (UserBankName.Contains(Language.StandardText("مرکزی"))) rbMarkazi.Checked = true;
            if (UserBankName.Contains(Language.StandardText("تعاون"))) rbTavon.Checked = true;
            if (UserBankName.Contains(Language.StandardText("پست"))) rbPostBank.Checked = true;
            if (UserBankName.Contains(Language.StandardText("صنعت"))) rbSanatMadan.Checked = true;
            if (UserBankName.Contains(Language.StandardText("توسعه صادرات"))) rbToseSaderat.Checked = true;
            if (UserBankName.Contains(Language.StandardText("کارآفرین"))) rbKarAfarin.Checked = true;
            if (UserBankName.Contains(Language.StandardText("پارسیان"))) rbParsian.Checked = true;
            if (UserBankName.Contains(Language.StandardText("اقتصاد"))) rbEghtesad.Checked = true;
            if (UserBankName.Contains(Language.StandardText("پاسارگاد"))) rbPasarghad.Checked = true;
            if (UserBankName.Contains(Language.StandardText("سرمایه"))) rbSarmayeh.Checked = true;
            if (UserBankName.Contains(Language.StandardText("مهر"))) rbMehrIran.Checked = true;
            if (UserBankName.Contains(Language.StandardText("انصار"))) rbAnsar.Checked = true;
            if (UserBankName.Contains(Language.StandardText("رسالت"))) rbResalat.Checked = true;
            // This is the last test and uses a two-letter keyword, so any name that contains those
            // letters ends with this option checked, whatever matched before.
            if (UserBankName.Contains(Language.StandardText("دی"))) rbDay.Checked = true;
        }

        /// <summary>
        /// شماره بانک انتخاب شده را بر می گرداند. این شماره بانک هنوز تایید نشده است
        /// </summary>
        public int SelectedBankID
        {
            get
            {
                try
                {
                    // Reads SelectedBank twice. Once the first read has added the alias, the row
                    // already contains it, so the second read writes nothing more.
                    if (SelectedBank == null) return -1;
                    return SelectedBank.ID;
                }
                catch (Exception ex)
                {
                    // Any exception, including one from the database write inside SelectedBank, is
                    // shown with its text in a message box and the property returns -1.
                    DalsaTor.Show("حالت پیش بینی نشده بوجود آمده است." + "\n" + "اطلاعات فنی:" + ex.ToString(), "وضعیت پیش بینی نشده");
                    return -1;
                }
            }
        }

        /// <summary>
        /// اسم کوتاه بانک انتخاب شده به ما بر می گرداند
        /// </summary>
        public string SelectedBankName
        {
            get
            {
                // Returns an empty string when no option is checked or no row matches.
                if (SelectedBank == null) return "";
                return SelectedBank.Title;
            }
        }

        /// <summary>
        /// تعیین می کند که آیا کاربر مایل به ثبت نام به عنوان نام دیگر می باشد یا خیر
        /// </summary>
        public bool AliasAded { get { return cbUseAsAlias.Checked; } }

        /// <summary>
        /// سطر انتخاب شده را به ما بر می گرداند
        /// </summary>
        public dsMain.BankRow SelectedBank
        {
            get
            {
                string NewBankTitle = "";
                // The index of each entry must match the index used by its radio button in the
                // chain below. To add a bank, add a radio button, a keyword test in the
                // constructor, an entry here and an index line together.
                string[] Banks = new string[]{ "ملی",
                         "ملت",
                         "صادرات",
                         "مسکن",
                         "رفاه",
                         "کشاورزی",
                        "تجارت",
                        "سپه",
                        "مرکزی",
                        "توسعه تعاون",
                        "پست بانک",
                        "صنعت و معدن",
                        "توسعه صادرات",
                        "کارآفرین",
                            "پارسیان",
                        "اقتصاد نوین",
                        "پاسارگاد",
                        "سرمایه",
                        "مهر ایران",
                        "انصار",
                        "رسالت",
                        "دی"};

                // Only one option in the shared panel can be checked at a time, so at most one of
                // these assignments takes effect. With none checked, the title stays empty.
                if (rbMelli.Checked) NewBankTitle = Banks[0];
                if (rbMellat.Checked) NewBankTitle = Banks[1];
                if (rbSaderat.Checked) NewBankTitle = Banks[2];
                if (rbMaskan.Checked) NewBankTitle = Banks[3];
                if (rbRefah.Checked) NewBankTitle = Banks[4];
                if (rbKeshavarzi.Checked) NewBankTitle = Banks[5];
                if (rbTejarat.Checked) NewBankTitle = Banks[6];
                if (rbSepah.Checked) NewBankTitle = Banks[7];
                if (rbMarkazi.Checked) NewBankTitle = Banks[8];
                if (rbTavon.Checked) NewBankTitle = Banks[9];
                if (rbPostBank.Checked) NewBankTitle = Banks[10];
                if (rbSanatMadan.Checked) NewBankTitle = Banks[11];
                if (rbToseSaderat.Checked) NewBankTitle = Banks[12];
                if (rbKarAfarin.Checked) NewBankTitle = Banks[13];
                if (rbParsian.Checked) NewBankTitle = Banks[14];
                if (rbEghtesad.Checked) NewBankTitle = Banks[15];
                if (rbPasarghad.Checked) NewBankTitle = Banks[16];
                if (rbSarmayeh.Checked) NewBankTitle = Banks[17];
                if (rbMehrIran.Checked) NewBankTitle = Banks[18];
                if (rbAnsar.Checked) NewBankTitle = Banks[19];
                if (rbResalat.Checked) NewBankTitle = Banks[20];
                if (rbDay.Checked) NewBankTitle = Banks[21];


                // The title is passed through these two methods so it can be compared with the
                // TitleNoSpace column.
                NewBankTitle = Language.RemoveSpace(Language.StandardText(NewBankTitle));
                // No bank selected: an empty title would match every row.
                if (string.IsNullOrEmpty(NewBankTitle)) return null;
                // The wildcards on both sides match any title that contains the selection. Without
                // a match the result is null, so the caller gets -1 or an empty string.
                if (dtBank.Select("TitleNoSpace like '%" + NewBankTitle + "%'").Length == 0) return null;

                // Takes the first matching row in table order.
                dsMain.BankRow Row = (dsMain.BankRow)(dtBank.Select("TitleNoSpace like '%" + NewBankTitle + "%'"))[0];

                //در صورتی که کاربر مایل باشد نام جدیدی که تایپ کرده را به عنوان نام دیگر بانک مورد نظر به بانک انتخاب شده بیفزاید
                if (cbUseAsAlias.Checked && ((Row.IsAliasesNoSpaceNull() || !Row.Aliases.Contains(("\"" + UserBankName + "\"")))))
                {
                    //حتما در فیلد نام های مستعار قرار می گیرد
                    if (Row.IsAliasesNull()) Row.Aliases = "";

                    //این فیلد بر روی باید بیشتر از این دو عدد به طول UserBankName داشته باشد
                    if (Row.Aliases.Length + UserBankName.Length + 5 < dtBank.AliasesColumn.MaxLength)
                    {
                        // The check leaves room for the comma and two quotes added here. For
                        // example, with 40 alias characters, a 10-character name and a MaxLength
                        // of 60: 40+10+5=55 is less than 60, so the text is appended and grows to
                        // 53 characters. With 46 alias characters the sum is 61, and the name is
                        // rejected.
                        Row.Aliases = Row.Aliases + ",\"" + UserBankName + "\"";
                        // Keeps AliasesNoSpace in step with Aliases, because the already-added
                        // test above checks whether it is null.
                        Row.AliasesNoSpace = DorraTia.Language.RemoveSpace(Row.Aliases);
                        // Writes the pending changes in dtBank to the database at once, during the
                        // property read, whatever the caller does with the dialog afterward.
                        daBanks.Update(dtBank);
                    }
                    else
                    {
                        // After this, AliasAded reports false, and later reads of SelectedBank do
                        // not retry the alias.
                        cbUseAsAlias.Checked = false;
                        DorraTia.DalsaTor.Show("فضای تخصیص یافته برای «نامهای دیگر» بانک «" + Row.Title + "» تکمیل است."
                                                + "\n" + "امکان اضافه کردن «" + UserBankName + "» وجود ندارد.");
                    }
                }

                // Runs the same filter again. The alias update leaves TitleNoSpace unchanged, so
                // the first match is the row found above.
                return (dsMain.BankRow)(dtBank.Select("TitleNoSpace like '%" + NewBankTitle + "%'"))[0];
            }
        }

        /// <summary>
        /// Stays empty until the Load handler fills it. Every lookup and alias update in
        /// SelectedBank works on this table.
        /// </summary>
        private dsMain.BankDataTable dtBank = new dsMain.BankDataTable();
        private void ChangeBankName_Load(object sender, EventArgs e)
        {
            // Skips database access while the form is open in the designer.
            if (!DesignMode)
            {
                this.Cursor = System.Windows.Forms.Cursors.WaitCursor;

                // At run time the shared connection string replaces the one set in the designer.
                daBanks.ConnectionString = DBAccess.publicValues.ConnectionString;
                // ClearBeforeFill is set to true, so a second fill replaces the rows instead of
                // adding to them.
                this.daBanks.Fill(dtBank, false, false);

                this.Cursor = System.Windows.Forms.Cursors.Default;
            }
        }

        /// <summary>
        /// The OK button's DialogResult closes the dialog without code here. The caller then reads
        /// the selection through the properties.
        /// </summary>
        private void btnOk_Click(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose( bool disposing )
		{
			// disposing is true only for an explicit Dispose call, so the components container is
			// released only then.
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			// Runs in both cases so the base form can release its own resources.
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
            this.kryptonGroup2 = new ComponentFactory.Krypton.Toolkit.KryptonGroup();
            this.rbResalat = new System.Windows.Forms.RadioButton();
            this.rbAnsar = new System.Windows.Forms.RadioButton();
            this.rbMehrIran = new System.Windows.Forms.RadioButton();
            this.rbSarmayeh = new System.Windows.Forms.RadioButton();
            this.rbPasarghad = new System.Windows.Forms.RadioButton();
            this.rbEghtesad = new System.Windows.Forms.RadioButton();
            this.rbParsian = new System.Windows.Forms.RadioButton();
            this.rbKarAfarin = new System.Windows.Forms.RadioButton();
            this.rbToseSaderat = new System.Windows.Forms.RadioButton();
            this.rbSanatMadan = new System.Windows.Forms.RadioButton();
            this.rbPostBank = new System.Windows.Forms.RadioButton();
            this.rbTavon = new System.Windows.Forms.RadioButton();
            this.rbMarkazi = new System.Windows.Forms.RadioButton();
            this.cbUseAsAlias = new System.Windows.Forms.CheckBox();
            this.rbSepah = new System.Windows.Forms.RadioButton();
            this.rbTejarat = new System.Windows.Forms.RadioButton();
            this.rbKeshavarzi = new System.Windows.Forms.RadioButton();
            this.rbRefah = new System.Windows.Forms.RadioButton();
            this.rbMaskan = new System.Windows.Forms.RadioButton();
            this.rbSaderat = new System.Windows.Forms.RadioButton();
            this.rbMellat = new System.Windows.Forms.RadioButton();
            this.rbMelli = new System.Windows.Forms.RadioButton();
            this.label2 = new System.Windows.Forms.Label();
            this.lblTitle = new System.Windows.Forms.Label();
            this.btnCancel = new System.Windows.Forms.Button();
            this.kryptonPanel1 = new ComponentFactory.Krypton.Toolkit.KryptonPanel();
            this.btnOk = new System.Windows.Forms.Button();
            this.daBanks = new DBAccess.dsMainTableAdapters.BankTableAdapter();
            this.rbDay = new System.Windows.Forms.RadioButton();
            ((System.ComponentModel.ISupportInitialize)(this.kryptonGroup2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.kryptonGroup2.Panel)).BeginInit();
            this.kryptonGroup2.Panel.SuspendLayout();
            this.kryptonGroup2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.kryptonPanel1)).BeginInit();
            this.kryptonPanel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // kryptonGroup2
            // 
            this.kryptonGroup2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.kryptonGroup2.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient;
            this.kryptonGroup2.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderStandalone;
            this.kryptonGroup2.Location = new System.Drawing.Point(0, 0);
            this.kryptonGroup2.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.kryptonGroup2.Name = "kryptonGroup2";
            // 
            // kryptonGroup2.Panel
            // 
            this.kryptonGroup2.Panel.Controls.Add(this.rbDay);
            this.kryptonGroup2.Panel.Controls.Add(this.rbResalat);
            this.kryptonGroup2.Panel.Controls.Add(this.rbAnsar);
            this.kryptonGroup2.Panel.Controls.Add(this.rbMehrIran);
            this.kryptonGroup2.Panel.Controls.Add(this.rbSarmayeh);
            this.kryptonGroup2.Panel.Controls.Add(this.rbPasarghad);
            this.kryptonGroup2.Panel.Controls.Add(this.rbEghtesad);
            this.kryptonGroup2.Panel.Controls.Add(this.rbParsian);
            this.kryptonGroup2.Panel.Controls.Add(this.rbKarAfarin);
            this.kryptonGroup2.Panel.Controls.Add(this.rbToseSaderat);
            this.kryptonGroup2.Panel.Controls.Add(this.rbSanatMadan);
            this.kryptonGroup2.Panel.Controls.Add(this.rbPostBank);
            this.kryptonGroup2.Panel.Controls.Add(this.rbTavon);
            this.kryptonGroup2.Panel.Controls.Add(this.rbMarkazi);
            this.kryptonGroup2.Panel.Controls.Add(this.cbUseAsAlias);
            this.kryptonGroup2.Panel.Controls.Add(this.rbSepah);
            this.kryptonGroup2.Panel.Controls.Add(this.rbTejarat);
            this.kryptonGroup2.Panel.Controls.Add(this.rbKeshavarzi);
            this.kryptonGroup2.Panel.Controls.Add(this.rbRefah);
            this.kryptonGroup2.Panel.Controls.Add(this.rbMaskan);
            this.kryptonGroup2.Panel.Controls.Add(this.rbSaderat);
            this.kryptonGroup2.Panel.Controls.Add(this.rbMellat);
            this.kryptonGroup2.Panel.Controls.Add(this.rbMelli);
            this.kryptonGroup2.Panel.Controls.Add(this.label2);
            this.kryptonGroup2.Panel.Controls.Add(this.lblTitle);
            this.kryptonGroup2.Panel.Margin = new System.Windows.Forms.Padding(2);
            this.kryptonGroup2.Panel.Padding = new System.Windows.Forms.Padding(11, 2, 11, 2);
            this.kryptonGroup2.Size = new System.Drawing.Size(538, 365);
            this.kryptonGroup2.StateCommon.Back.Color1 = System.Drawing.Color.PowderBlue;
            this.kryptonGroup2.TabIndex = 0;
            // 
            // rbResalat
            // 
            this.rbResalat.BackColor = System.Drawing.Color.Transparent;
            this.rbResalat.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbResalat.Location = new System.Drawing.Point(404, 287);
            this.rbResalat.Name = "rbResalat";
            this.rbResalat.Size = new System.Drawing.Size(110, 30);
            this.rbResalat.TabIndex = 23;
            this.rbResalat.TabStop = true;
            this.rbResalat.Text = "رسالت";
            this.rbResalat.UseVisualStyleBackColor = false;
            // 
            // rbAnsar
            // 
            this.rbAnsar.BackColor = System.Drawing.Color.Transparent;
            this.rbAnsar.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbAnsar.Location = new System.Drawing.Point(8, 250);
            this.rbAnsar.Name = "rbAnsar";
            this.rbAnsar.Size = new System.Drawing.Size(110, 30);
            this.rbAnsar.TabIndex = 22;
            this.rbAnsar.TabStop = true;
            this.rbAnsar.Text = "انصار";
            this.rbAnsar.UseVisualStyleBackColor = false;
            // 
            // rbMehrIran
            // 
            this.rbMehrIran.BackColor = System.Drawing.Color.Transparent;
            this.rbMehrIran.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbMehrIran.Location = new System.Drawing.Point(140, 250);
            this.rbMehrIran.Name = "rbMehrIran";
            this.rbMehrIran.Size = new System.Drawing.Size(110, 30);
            this.rbMehrIran.TabIndex = 21;
            this.rbMehrIran.TabStop = true;
            this.rbMehrIran.Text = "مهر ایران";
            this.rbMehrIran.UseVisualStyleBackColor = false;
            // 
            // rbSarmayeh
            // 
            this.rbSarmayeh.BackColor = System.Drawing.Color.Transparent;
            this.rbSarmayeh.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbSarmayeh.Location = new System.Drawing.Point(272, 250);
            this.rbSarmayeh.Name = "rbSarmayeh";
            this.rbSarmayeh.Size = new System.Drawing.Size(110, 30);
            this.rbSarmayeh.TabIndex = 20;
            this.rbSarmayeh.TabStop = true;
            this.rbSarmayeh.Text = "سرمایه";
            this.rbSarmayeh.UseVisualStyleBackColor = false;
            // 
            // rbPasarghad
            // 
            this.rbPasarghad.BackColor = System.Drawing.Color.Transparent;
            this.rbPasarghad.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbPasarghad.Location = new System.Drawing.Point(404, 251);
            this.rbPasarghad.Name = "rbPasarghad";
            this.rbPasarghad.Size = new System.Drawing.Size(110, 30);
            this.rbPasarghad.TabIndex = 19;
            this.rbPasarghad.TabStop = true;
            this.rbPasarghad.Text = "پاسارگاد";
            this.rbPasarghad.UseVisualStyleBackColor = false;
            // 
            // rbEghtesad
            // 
            this.rbEghtesad.BackColor = System.Drawing.Color.Transparent;
            this.rbEghtesad.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbEghtesad.Location = new System.Drawing.Point(8, 215);
            this.rbEghtesad.Name = "rbEghtesad";
            this.rbEghtesad.Size = new System.Drawing.Size(110, 30);
            this.rbEghtesad.TabIndex = 18;
            this.rbEghtesad.TabStop = true;
            this.rbEghtesad.Text = "اقتصاد نوین";
            this.rbEghtesad.UseVisualStyleBackColor = false;
            // 
            // rbParsian
            // 
            this.rbParsian.BackColor = System.Drawing.Color.Transparent;
            this.rbParsian.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbParsian.Location = new System.Drawing.Point(140, 215);
            this.rbParsian.Name = "rbParsian";
            this.rbParsian.Size = new System.Drawing.Size(110, 30);
            this.rbParsian.TabIndex = 17;
            this.rbParsian.TabStop = true;
            this.rbParsian.Text = "پارسیان";
            this.rbParsian.UseVisualStyleBackColor = false;
            // 
            // rbKarAfarin
            // 
            this.rbKarAfarin.BackColor = System.Drawing.Color.Transparent;
            this.rbKarAfarin.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbKarAfarin.Location = new System.Drawing.Point(272, 215);
            this.rbKarAfarin.Name = "rbKarAfarin";
            this.rbKarAfarin.Size = new System.Drawing.Size(110, 30);
            this.rbKarAfarin.TabIndex = 16;
            this.rbKarAfarin.TabStop = true;
            this.rbKarAfarin.Text = "کارآفرین";
            this.rbKarAfarin.UseVisualStyleBackColor = false;
            // 
            // rbToseSaderat
            // 
            this.rbToseSaderat.BackColor = System.Drawing.Color.Transparent;
            this.rbToseSaderat.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbToseSaderat.Location = new System.Drawing.Point(404, 215);
            this.rbToseSaderat.Name = "rbToseSaderat";
            this.rbToseSaderat.Size = new System.Drawing.Size(110, 30);
            this.rbToseSaderat.TabIndex = 15;
            this.rbToseSaderat.TabStop = true;
            this.rbToseSaderat.Text = "توسعه صادرات";
            this.rbToseSaderat.UseVisualStyleBackColor = false;
            // 
            // rbSanatMadan
            // 
            this.rbSanatMadan.BackColor = System.Drawing.Color.Transparent;
            this.rbSanatMadan.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbSanatMadan.Location = new System.Drawing.Point(8, 179);
            this.rbSanatMadan.Name = "rbSanatMadan";
            this.rbSanatMadan.Size = new System.Drawing.Size(110, 30);
            this.rbSanatMadan.TabIndex = 14;
            this.rbSanatMadan.TabStop = true;
            this.rbSanatMadan.Text = "صنعت و معدن";
            this.rbSanatMadan.UseVisualStyleBackColor = false;
            // 
            // rbPostBank
            // 
            this.rbPostBank.BackColor = System.Drawing.Color.Transparent;
            this.rbPostBank.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbPostBank.Location = new System.Drawing.Point(140, 179);
            this.rbPostBank.Name = "rbPostBank";
            this.rbPostBank.Size = new System.Drawing.Size(110, 30);
            this.rbPostBank.TabIndex = 13;
            this.rbPostBank.TabStop = true;
            this.rbPostBank.Text = "پست با&نک";
            this.rbPostBank.UseVisualStyleBackColor = false;
            // 
            // rbTavon
            // 
            this.rbTavon.BackColor = System.Drawing.Color.Transparent;
            this.rbTavon.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbTavon.Location = new System.Drawing.Point(272, 179);
            this.rbTavon.Name = "rbTavon";
            this.rbTavon.Size = new System.Drawing.Size(110, 30);
            this.rbTavon.TabIndex = 12;
            this.rbTavon.TabStop = true;
            this.rbTavon.Text = "توسعه ت&عاون";
            this.rbTavon.UseVisualStyleBackColor = false;
            // 
            // rbMarkazi
            // 
            this.rbMarkazi.BackColor = System.Drawing.Color.Transparent;
            this.rbMarkazi.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbMarkazi.Location = new System.Drawing.Point(404, 179);
            this.rbMarkazi.Name = "rbMarkazi";
            this.rbMarkazi.Size = new System.Drawing.Size(110, 30);
            this.rbMarkazi.TabIndex = 11;
            this.rbMarkazi.TabStop = true;
            this.rbMarkazi.Text = "مرکز&ی";
            this.rbMarkazi.UseVisualStyleBackColor = false;
            // 
            // cbUseAsAlias
            // 
            this.cbUseAsAlias.BackColor = System.Drawing.Color.Transparent;
            this.cbUseAsAlias.Checked = true;
            this.cbUseAsAlias.CheckState = System.Windows.Forms.CheckState.Checked;
            this.cbUseAsAlias.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.cbUseAsAlias.Font = new System.Drawing.Font("B Titr", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.cbUseAsAlias.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(64)))), ((int)(((byte)(0)))));
            this.cbUseAsAlias.Location = new System.Drawing.Point(11, 323);
            this.cbUseAsAlias.Name = "cbUseAsAlias";
            this.cbUseAsAlias.Size = new System.Drawing.Size(514, 38);
            this.cbUseAsAlias.TabIndex = 10;
            this.cbUseAsAlias.Text = "نام «» بعنوان نام دیگر بانک انتخاب شده منظور شود.";
            this.cbUseAsAlias.UseVisualStyleBackColor = false;
            // 
            // rbSepah
            // 
            this.rbSepah.BackColor = System.Drawing.Color.Transparent;
            this.rbSepah.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbSepah.Location = new System.Drawing.Point(8, 143);
            this.rbSepah.Name = "rbSepah";
            this.rbSepah.Size = new System.Drawing.Size(110, 30);
            this.rbSepah.TabIndex = 9;
            this.rbSepah.TabStop = true;
            this.rbSepah.Text = "سپ&ه";
            this.rbSepah.UseVisualStyleBackColor = false;
            // 
            // rbTejarat
            // 
            this.rbTejarat.BackColor = System.Drawing.Color.Transparent;
            this.rbTejarat.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbTejarat.Location = new System.Drawing.Point(140, 143);
            this.rbTejarat.Name = "rbTejarat";
            this.rbTejarat.Size = new System.Drawing.Size(110, 30);
            this.rbTejarat.TabIndex = 8;
            this.rbTejarat.TabStop = true;
            this.rbTejarat.Text = "تج&ارت";
            this.rbTejarat.UseVisualStyleBackColor = false;
            // 
            // rbKeshavarzi
            // 
            this.rbKeshavarzi.BackColor = System.Drawing.Color.Transparent;
            this.rbKeshavarzi.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbKeshavarzi.Location = new System.Drawing.Point(272, 143);
            this.rbKeshavarzi.Name = "rbKeshavarzi";
            this.rbKeshavarzi.Size = new System.Drawing.Size(110, 30);
            this.rbKeshavarzi.TabIndex = 7;
            this.rbKeshavarzi.TabStop = true;
            this.rbKeshavarzi.Text = "&کشاورزی";
            this.rbKeshavarzi.UseVisualStyleBackColor = false;
            // 
            // rbRefah
            // 
            this.rbRefah.BackColor = System.Drawing.Color.Transparent;
            this.rbRefah.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbRefah.Location = new System.Drawing.Point(404, 143);
            this.rbRefah.Name = "rbRefah";
            this.rbRefah.Size = new System.Drawing.Size(110, 30);
            this.rbRefah.TabIndex = 6;
            this.rbRefah.TabStop = true;
            this.rbRefah.Text = "ر&فاه";
            this.rbRefah.UseVisualStyleBackColor = false;
            // 
            // rbMaskan
            // 
            this.rbMaskan.BackColor = System.Drawing.Color.Transparent;
            this.rbMaskan.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbMaskan.Location = new System.Drawing.Point(8, 107);
            this.rbMaskan.Name = "rbMaskan";
            this.rbMaskan.Size = new System.Drawing.Size(110, 30);
            this.rbMaskan.TabIndex = 5;
            this.rbMaskan.TabStop = true;
            this.rbMaskan.Text = "م&سکن";
            this.rbMaskan.UseVisualStyleBackColor = false;
            // 
            // rbSaderat
            // 
            this.rbSaderat.BackColor = System.Drawing.Color.Transparent;
            this.rbSaderat.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbSaderat.Location = new System.Drawing.Point(140, 107);
            this.rbSaderat.Name = "rbSaderat";
            this.rbSaderat.Size = new System.Drawing.Size(110, 30);
            this.rbSaderat.TabIndex = 4;
            this.rbSaderat.TabStop = true;
            this.rbSaderat.Text = "&صادرات";
            this.rbSaderat.UseVisualStyleBackColor = false;
            // 
            // rbMellat
            // 
            this.rbMellat.BackColor = System.Drawing.Color.Transparent;
            this.rbMellat.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbMellat.Location = new System.Drawing.Point(272, 107);
            this.rbMellat.Name = "rbMellat";
            this.rbMellat.Size = new System.Drawing.Size(110, 30);
            this.rbMellat.TabIndex = 3;
            this.rbMellat.TabStop = true;
            this.rbMellat.Text = "م&لت";
            this.rbMellat.UseVisualStyleBackColor = false;
            // 
            // rbMelli
            // 
            this.rbMelli.BackColor = System.Drawing.Color.Transparent;
            this.rbMelli.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbMelli.Location = new System.Drawing.Point(404, 107);
            this.rbMelli.Name = "rbMelli";
            this.rbMelli.Size = new System.Drawing.Size(110, 30);
            this.rbMelli.TabIndex = 2;
            this.rbMelli.TabStop = true;
            this.rbMelli.Text = "&ملی";
            this.rbMelli.UseVisualStyleBackColor = false;
            // 
            // label2
            // 
            this.label2.BackColor = System.Drawing.Color.Transparent;
            this.label2.Dock = System.Windows.Forms.DockStyle.Top;
            this.label2.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.label2.Location = new System.Drawing.Point(11, 70);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(514, 30);
            this.label2.TabIndex = 1;
            this.label2.Text = "لطفاً بانک مناسب برای بانک فوق را انتخاب نمایید:";
            // 
            // lblTitle
            // 
            this.lblTitle.BackColor = System.Drawing.Color.Transparent;
            this.lblTitle.Dock = System.Windows.Forms.DockStyle.Top;
            this.lblTitle.Font = new System.Drawing.Font("B Titr", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.lblTitle.Location = new System.Drawing.Point(11, 2);
            this.lblTitle.Name = "lblTitle";
            this.lblTitle.Size = new System.Drawing.Size(514, 68);
            this.lblTitle.TabIndex = 0;
            this.lblTitle.Text = "بانک بنام «» قابل قبول نیست.";
            // 
            // btnCancel
            // 
            this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnCancel.Dock = System.Windows.Forms.DockStyle.Left;
            this.btnCancel.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.btnCancel.Location = new System.Drawing.Point(37, 2);
            this.btnCancel.Margin = new System.Windows.Forms.Padding(6);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(103, 31);
            this.btnCancel.TabIndex = 1;
            this.btnCancel.Text = "ا&نصراف";
            this.btnCancel.UseVisualStyleBackColor = true;
            // 
            // kryptonPanel1
            // 
            this.kryptonPanel1.Controls.Add(this.btnCancel);
            this.kryptonPanel1.Controls.Add(this.btnOk);
            this.kryptonPanel1.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.kryptonPanel1.Location = new System.Drawing.Point(0, 365);
            this.kryptonPanel1.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
            this.kryptonPanel1.Name = "kryptonPanel1";
            this.kryptonPanel1.Padding = new System.Windows.Forms.Padding(37, 2, 37, 2);
            this.kryptonPanel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.HeaderForm;
            this.kryptonPanel1.Size = new System.Drawing.Size(538, 35);
            this.kryptonPanel1.TabIndex = 1;
            // 
            // btnOk
            // 
            this.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK;
            this.btnOk.Dock = System.Windows.Forms.DockStyle.Right;
            this.btnOk.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.btnOk.Location = new System.Drawing.Point(398, 2);
            this.btnOk.Margin = new System.Windows.Forms.Padding(6);
            this.btnOk.Name = "btnOk";
            this.btnOk.Size = new System.Drawing.Size(103, 31);
            this.btnOk.TabIndex = 0;
            this.btnOk.Text = "&تایید";
            this.btnOk.UseVisualStyleBackColor = true;
            this.btnOk.Click += new System.EventHandler(this.btnOk_Click);
            // 
            // daBanks
            // 
            this.daBanks.ClearBeforeFill = true;
            this.daBanks.ConnectionString = "Data Source=dbserver.example\\sql2005;Initial Catalog=DaraiHoghoogh;Integrated Security=True" +
    ";Connect Timeout=500";
            // 
            // rbDay
            // 
            this.rbDay.BackColor = System.Drawing.Color.Transparent;
            this.rbDay.Font = new System.Drawing.Font("B Nazanin", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.rbDay.Location = new System.Drawing.Point(272, 286);
            this.rbDay.Name = "rbDay";
            this.rbDay.Size = new System.Drawing.Size(110, 30);
            this.rbDay.TabIndex = 24;
            this.rbDay.TabStop = true;
            this.rbDay.Text = "دی";
            this.rbDay.UseVisualStyleBackColor = false;
            // 
            // ChangeBankName
            // 
            this.AcceptButton = this.btnOk;
            this.AutoScaleDimensions = new System.Drawing.SizeF(9F, 19F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new System.Drawing.Size(538, 400);
            this.Controls.Add(this.kryptonGroup2);
            this.Controls.Add(this.kryptonPanel1);
            this.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Margin = new System.Windows.Forms.Padding(4, 5, 4, 5);
            this.Name = "ChangeBankName";
            this.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver;
            this.ShowInTaskbar = false;
            this.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(192)))), ((int)(((byte)(255)))));
            this.StateCommon.Back.Color2 = System.Drawing.Color.FromArgb(((int)(((byte)(128)))), ((int)(((byte)(128)))), ((int)(((byte)(255)))));
            this.StateCommon.Border.DrawBorders = ((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) 
            | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) 
            | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right)));
            this.StateCommon.Border.Rounding = 12;
            this.StateCommon.Header.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.SolidMouseOver;
            this.StateCommon.Header.Border.DrawBorders = ((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) 
            | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) 
            | ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right)));
            this.StateCommon.Header.Border.Rounding = 7;
            this.Text = "تعیین  بانک";
            this.TopMost = true;
            this.Load += new System.EventHandler(this.ChangeBankName_Load);
            ((System.ComponentModel.ISupportInitialize)(this.kryptonGroup2.Panel)).EndInit();
            this.kryptonGroup2.Panel.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.kryptonGroup2)).EndInit();
            this.kryptonGroup2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.kryptonPanel1)).EndInit();
            this.kryptonPanel1.ResumeLayout(false);
            this.ResumeLayout(false);

        }
		#endregion
    }
}
