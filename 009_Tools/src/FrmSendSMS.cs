/*
 * Sends templated SMS messages through the `SMS` service wrapper to people listed in a bound grid,
 * using a fixed API key and sender line. The constructor checks that line against the lines
 * returned for the key and shows the remaining credit. `ShowDialog(message, table)` loads the
 * template and the rows before the dialog opens. Moving through the grid builds a preview and
 * fills the sample number; the sample button sends that preview to one number, while OK sends a
 * personalised text to each row whose `Send` flag is set. Results and errors gather in `lblMsg`,
 * which is shown only when it holds more than one character.
 */
using DorraTia;
using FenletorTools;
using System;
using System.Linq;
using System.Windows.Forms;

namespace Tools
{
    public partial class FrmSendSMS : AccWin.AccTools.BaseFormKryp
    {


        /// <summary>
        /// Passed unchanged as the first argument of every `SMS` call in this form.
        /// </summary>
        private readonly string apiKey;
        /// <summary>
        /// The sender line used for every send and shown in the title; it is separate from
        /// `txtLineNumber`, which holds the sample recipient.
        /// </summary>
        private readonly long lineNumber;
        private System.Windows.Forms.Panel panel1;
        internal Telerik.WinControls.UI.RadButton btnOk;
        internal Telerik.WinControls.UI.RadButton btnCancel;
        private System.Windows.Forms.GroupBox grbReciver;
        internal System.Windows.Forms.DataGridViewCheckBoxColumn SelectedDataGridViewCheckBoxColumn;
        internal System.Windows.Forms.DataGridViewTextBoxColumn TypeDataGridViewTextBoxColumn;
        internal System.Windows.Forms.DataGridViewTextBoxColumn CommittteeCodeDataGridViewTextBoxColumn;
        internal System.Windows.Forms.DataGridViewTextBoxColumn dgcCode2;
        internal System.Windows.Forms.DataGridViewTextBoxColumn CodeDataGridViewTextBoxColumn;
        internal System.Windows.Forms.DataGridViewTextBoxColumn TitleDataGridViewTextBoxColumn;
        internal System.Windows.Forms.DataGridViewTextBoxColumn RemDebitDataGridViewTextBoxColumn;
        internal System.Windows.Forms.DataGridViewTextBoxColumn RemCreditDataGridViewTextBoxColumn;
        internal System.Windows.Forms.DataGridViewTextBoxColumn DebitDataGridViewTextBoxColumn;
        internal System.Windows.Forms.DataGridViewTextBoxColumn CreditDataGridViewTextBoxColumn;
        internal AccWin.AccTools.azDataGridViw grdPersons;
        internal System.Windows.Forms.DataGridViewCheckBoxColumn dataGridViewCheckBoxColumn1;
        internal System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn1;
        internal System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn2;
        internal System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn3;
        internal System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn4;
        internal System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn5;
        internal System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn6;
        internal System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn7;
        internal System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn8;
        internal System.Windows.Forms.DataGridViewTextBoxColumn dataGridViewTextBoxColumn9;
        private System.Windows.Forms.BindingSource dsTempBindingSource;
        private DorraTia.dsTemp dsTemp;
        private System.Windows.Forms.GroupBox groupBox1;
        private System.Windows.Forms.GroupBox groupBox2;
        internal Telerik.WinControls.UI.RadButton btnSendSample;
        private System.Windows.Forms.TextBox txtTemplate;
        private System.Windows.Forms.TextBox txtSample;
        private System.Windows.Forms.Label lblSampleCount;
        private System.Windows.Forms.Label lblTempleteCount;
        private System.Windows.Forms.Label lblCount;
        private System.Windows.Forms.Label lblMsg;
        private System.Windows.Forms.Panel panel2;
        private DorraTia.azNumericUpDown txtLineNumber;
        private System.Windows.Forms.DataGridViewCheckBoxColumn sendDataGridViewCheckBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn nameDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn mobileDataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn value1DataGridViewTextBoxColumn;
        private System.Windows.Forms.DataGridViewTextBoxColumn value2DataGridViewTextBoxColumn;
        private System.Windows.Forms.Label lblRemSMS;
        private Telerik.WinControls.UI.RadLabel lblTitle;

        /// <summary>
        /// Stays null until the `ShowDialog` overload assigns it, so the handlers that enumerate it
        /// rely on that overload having been used to open the form.
        /// </summary>
        DorraTia.dsTemp.NamesDataTable dtNames = null;
        private System.ComponentModel.IContainer components = null;

        public FrmSendSMS(string APIKey, long LineNumber)
        {
            InitializeComponent();

            apiKey = APIKey;
            lineNumber = LineNumber;

            // A fresh `SMS` instance is used here; later sends each create their own.
            SMS mysms = new SMS();

            lblMsg.Text = "";
            lblMsg.Visible = false;
            string errormsgget = "";
            // A null result signals failure, with the reason in `errormsgget`; an empty result
            // leaves no message and skips the credit query.
            string linesString = mysms.GetSMSLines(apiKey, out errormsgget);

            if (linesString == null)
            {
                lblMsg.Text = "خطا در دریافت اطلاعات شماره\u200Cها:" + errormsgget;
            }
            else
            {
                if (linesString.Length > 0)
                {
                    // The line is found by a plain substring search of the returned text, not by
                    // parsing it into separate numbers.
                    if (!linesString.Contains(LineNumber.ToString()))
                    {
                        lblMsg.Text = "شماره مشخص شده برای ارسال پیامک (" +
                           lineNumber.ToString() + ") یافت نشد.";
                    }
                    else
                        SetRemSMS(mysms);
                }
            }

            // Messages of zero or one character stay hidden; the same check ends the send
            // handlers.
            if (lblMsg.Text.Length > 1)
                lblMsg.Visible = true;

        }

        /// <summary>
        /// Binds the grid to the table's `DefaultView`, so grid row indexes refer to view rows, and
        /// sorting in the grid still maps to the right data row.
        /// </summary>
        public DialogResult ShowDialog(string Message, DorraTia.dsTemp.NamesDataTable dtList)
        {
            txtTemplate.Text = Message;
            dtNames = dtList;

            // `DataMember` is cleared first so that the grid binds straight to the view rather
            // than to a member of it.
            this.grdPersons.DataMember = "";
            this.grdPersons.DataSource = dtNames.DefaultView;
            lblTitle.Text = "ارسال پیامک با استفاده از شماره " + lineNumber.ToString() + " به شماره اشخاص به شرح ذیل و تنظیمات مقابل";

            return ShowDialog();
        }

        public string SMSTempalate
        {
            get { return txtTemplate.Text; }
            set { txtTemplate.Text = value; }
        }

        private void FrmSendSMS_Load(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// The label shows whatever text `GetUserCredit` returns; the error text it reports through
        /// `msgget` is not used.
        /// </summary>
        private void SetRemSMS(SMS mysms)
        {
            string msgget = "";
            this.lblRemSMS.Text = mysms.GetUserCredit(apiKey, out msgget);
        }

        /// <summary>
        /// Counts rows with `Send` set; for example, 4 of 10 selected gives the "4 of 10" form,
        /// while 10 of 10 drops the total.
        /// </summary>
        private void CountSelected()
        {

            int numSelected = 0;
            foreach (DorraTia.dsTemp.NamesRow namerow in dtNames)
            {
                if (namerow.Send)
                    numSelected += 1;
            }

            if (dtNames.Count > numSelected)
                this.lblCount.Text = "تعداد ارسال: به " + numSelected.ToString() + " شماره از " + dtNames.Count.ToString();
            else
                this.lblCount.Text = "تعداد ارسال: به " + numSelected.ToString() + " شماره";
        }

        /// <summary>
        /// Rewrites `&lt;&lt;` and `&gt;&gt;` to `«` and `»` in the template box itself, so
        /// placeholders typed either way match, and the edited template is what later sends use.
        /// </summary>
        private string CreateSMSText(DorraTia.dsTemp.NamesRow Row)
        {
            txtTemplate.Text = txtTemplate.Text.Replace("<<", "«");
            txtTemplate.Text = txtTemplate.Text.Replace(">>", "»");

            string smsText = txtTemplate.Text.Replace("«نام»", Row.Name);
            // `Value1` is cast to `long` first, which truncates the fraction, while `Value2` is
            // formatted directly and so rounds; in a comma-grouping culture, 1234.7 gives "1,234"
            // and "1,235".
            smsText = smsText.Replace("«مبلغ»", ((long)Row.Value1).ToString("N0"));
            smsText = smsText.Replace("«مانده»", Row.Value2.ToString("N0"));
            return smsText;
        }

        private void grdPersons_CurrentCellChanged(object sender, EventArgs e)
        {
            // The index is checked against `dtNames.Count` before it is used on the view, so a
            // new-row or out-of-range cell does nothing.
            if (grdPersons.CurrentRow != null && grdPersons.CurrentCell.RowIndex >= 0 && dtNames.Count > grdPersons.CurrentCell.RowIndex)
            {
                var dr = (DorraTia.dsTemp.NamesRow)dtNames.DefaultView[grdPersons.CurrentCell.RowIndex].Row;

                txtSample.Text = CreateSMSText(dr);

                // Puts the selected person's mobile into the sample recipient box, so the sample
                // button sends to that person.
                this.txtLineNumber.Value = dr.Mobile;

                // The selection count is refreshed only here, when the current cell changes.
                CountSelected();
            }
        }

        private void btnSendSample_Click(object sender, EventArgs e)
        {
            lblMsg.Text = "";
            lblMsg.Visible = false;

            // Any value below 9000 is treated as meaning that no sample number has been entered.
            if (this.txtLineNumber.Value < 9000)
                lblMsg.Text = "شماره برای ارسال نمونه مشخص نشده است.";
            else
            {

                try
                {

                    Cursor = Cursors.WaitCursor;

                    SMS mysms = new SMS();

                    lblMsg.Text = "";
                    lblMsg.Visible = false;
                    string errormsgget = "";

                    DateTime mysenddate = DateTime.Now;

                    string[] mobilesnumber = { this.txtLineNumber.Value.ToString() };

                    // `SendMessage` returns the number of SMS units charged; 0 means failure, with
                    // the error text or code in `errormsgget`.
                    double valuesend = mysms.SendMessage(apiKey, mobilesnumber, mysenddate, lineNumber, txtSample.Text, out errormsgget);

                    if (valuesend == 0)
                    {
                        // The code "-1" is shown as a username or password error; any other code
                        // is shown after a generic send-error prefix.
                        if (errormsgget == "-1")
                            lblMsg.Text = "نام کاربری یا کلمه عبور صحیح نیست.";
                        else
                            lblMsg.Text = "خطا در ارسال: " + errormsgget;
                    }
                    else
                    {
                        lblMsg.Text = "پیغام به ارزش «" + valuesend.ToString() + "» پیامک ارسال شد.";
                        // The credit label is refreshed only after a successful send.
                        SetRemSMS(mysms);
                    }

                }
                catch (System.Net.WebException we)
                {
                    lblMsg.Text = "اشکال در ارتباط با پنل SMS.ir. لطفا پس از وارد شدن به SMS.ir مجدد تلاش کنید." + we.Message;
                }
                catch (Exception ex)
                {
                    lblMsg.Text = "اشکال در ارتباط با پنل SMS.ir" + ex.Message;
                }
                finally
                {

                    // Restores the cursor whether the send succeeded or threw.
                    Cursor = Cursors.Default;
                }

            }

            if (lblMsg.Text.Length > 1)
                lblMsg.Visible = true;

        }

        /// <summary>
        /// Sends one text to one number without touching the UI. It returns an empty string on
        /// success and message text on failure or exception, so callers test for an empty result.
        /// </summary>
        public string SendSMS(long Mobile, string SMSText)
        {
            try
            {

                SMS mysms = new SMS();

                string errormsgget = "";

                DateTime mysenddate = DateTime.Now;

                string[] mobilesnumber = { Mobile.ToString() };

                double valuesend = mysms.SendMessage(apiKey, mobilesnumber, mysenddate, lineNumber, SMSText, out errormsgget);

                if (valuesend == 0)
                {
                    if (errormsgget == "-1")
                        return "نام کاربری یا کلمه عبور صحیح نیست.";
                    else
                        return "خطا در ارسال: " + errormsgget;
                }

            }
            catch (System.Net.WebException we)
            {
                return "اشکال در ارتباط با پنل SMS.ir. لطفا پس از وارد شدن به SMS.ir مجدد تلاش کنید." + we.Message;
            }
            catch (Exception ex)
            {
                return "اشکال در ارتباط با پنل SMS.ir" + ex.Message;
            }

            return "";
        }

        private void txtSample_TextChanged(object sender, EventArgs e)
        {
            // Counts trimmed characters; up to 70 fit one part and up to 134 fit two, and longer
            // texts use 67 per part.
            int nChar = txtSample.Text.Trim().Length;

            if (nChar <= 70)
                lblSampleCount.Text = "1 پیامک. " + (70 - nChar).ToString() + " حرف باقیمانده";
            else if (nChar <= 134)
                lblSampleCount.Text = "2 پیامک. " + (134 - nChar).ToString() + " حرف باقیمانده";
            else
            {
                // Rounds up to whole 67-character parts: 200 characters gives 199 / 67 + 1 = 3
                // parts, with 3 × 67 − 200 = 1 character left.
                int nParts = (nChar - 1) / 67 + 1;
                lblSampleCount.Text = nParts.ToString() + " پیامک. " +
                    (nParts * 67 - nChar).ToString() + " حرف باقیمانده";
            }
        }

        private void btnOk_Click(object sender, EventArgs e)
        {
            lblMsg.Text = "";
            lblMsg.Visible = false;

            try
            {

                Cursor = Cursors.WaitCursor;

                lblMsg.Text = "";
                lblMsg.Visible = false;

                // A first pass only checks that some row is selected, so an empty selection gives
                // a message without creating an `SMS` instance.
                int nCount = 0;
                foreach (DorraTia.dsTemp.NamesRow namerow in dtNames)
                    if (namerow.Send)
                        nCount += 1;

                if (nCount > 0)
                {

                    string errormsgget = "";
                    double valuesend = 0;
                    double sumvalue = 0;
                    nCount = 0;
                    SMS mysms = new SMS();
                    // One send time is taken before the loop and is passed with every message in
                    // the batch.
                    DateTime mysenddate = DateTime.Now;

                    foreach (DorraTia.dsTemp.NamesRow namerow in dtNames)
                        if (namerow.Send)
                        {
                            string[] mobilesnumber = { namerow.Mobile.ToString() };

                            // Each row gets its own text from `CreateSMSText`, so the placeholders
                            // are filled per person.
                            valuesend = mysms.SendMessage(apiKey, mobilesnumber, mysenddate, lineNumber, CreateSMSText(namerow), out errormsgget);

                            if (valuesend == 0)
                            {
                                // A failure replaces `lblMsg`, so when several rows fail, only the
                                // last error text is kept ahead of the summary.
                                if (errormsgget == "-1")
                                    lblMsg.Text = "نام کاربری یا کلمه عبور صحیح نیست.";
                                else
                                    lblMsg.Text = "خطا در ارسال: " + errormsgget;
                            }
                            else
                            {
                                sumvalue += valuesend;
                                // This counts only rows that were sent, and sumvalue adds only
                                // units from successful sends.
                                nCount += 1;
                            }
                        }

                    // This summary follows any per-row error text set in the loop.
                    lblMsg.Text = (lblMsg.Text.Length > 0 ? lblMsg.Text + " " : "") + "تعداد «" + nCount.ToString() + "» پیامک به ارزش «" + sumvalue.ToString() + "»پیامک ارسال شد.";
                    // Remaining credit is fetched once after the whole batch has been sent.
                    SetRemSMS(mysms);
                }
                else
                    lblMsg.Text = "ستون «ارسال» هیچ سطری انتخاب نشده است.";

            }
            catch (System.Net.WebException we)
            {
                lblMsg.Text = "اشکال در ارتباط با پنل SMS.ir. لطفا پس از وارد شدن به SMS.ir مجدد تلاش کنید." + we.Message;
            }
            catch (Exception ex)
            {
                lblMsg.Text = "اشکال در ارتباط به پنل SMS.ir" + ex.Message;
            }
            finally
            {
                Cursor = Cursors.Default;
            }

            if (lblMsg.Text.Length > 1)
                lblMsg.Visible = true;
        }

        /// <summary>
        /// Gives a rough range of one to two parts past the per-67 quotient: 100 characters gives
        /// 100 / 67 = 1, shown as "2 to 3".
        /// </summary>
        private void txtTemplate_TextChanged(object sender, EventArgs e)
        {
            int nChar = txtTemplate.Text.Trim().Length;

            lblTempleteCount.Text = (nChar / 67 + 1).ToString() + " الی " + (nChar / 67 + 2).ToString() +
                " پیامک برای هر شخص";
        }

        private void lblTempleteCount_Click(object sender, EventArgs e)
        {

        }

        private void frmSendSMS_ResizeBegin(object sender, EventArgs e)
        {

        }

        private void frmSendSMS_ResizeEnd(object sender, EventArgs e)
        {

        }


        private void frmSendSMS_Resize(object sender, EventArgs e)
        {
            // Integer arithmetic sets the recipients group box to two thirds of the form width,
            // for example 900 gives 600.
            this.grbReciver.Width = (this.Width * 2 / 3);
        }


        /// <summary>
        /// Disposes the designer's `components` container only on an explicit dispose, then lets
        /// the base form release its own resources.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
