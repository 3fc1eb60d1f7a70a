using System.Windows.Forms;
using Tools.UC;
using Xunit;

namespace Tools.Tests
{
    /// <summary>Tools.UC.SelectCodeTitles: picking an item of a list by its code or by its title.</summary>
    public class SelectCodeTitlesTests
    {
        /// <summary>
        /// The control's job: a code given fills in its item's title and ID, a title given fills in its
        /// item's code, and a code of no item leaves the title empty and fails validation.
        /// </summary>
        [Fact]
        public void CodeAndTitleFindEachOther()
        {
            using (Form form = new Form())
            {
                SelectCodeTitles select = new SelectCodeTitles(3);
                form.Controls.Add(select);
                form.Show();
                select[0] = "A1,جعبه,7";
                select[1] = "B2,کیسه";
                select.LoadValues();

                select.ValueCode = " A1 ";
                Assert.Equal("A1|جعبه|7", select.ValueCode + "|" + select.ValueTitle + "|" + select.ValueID);
                select.ValueTitle = "کیسه";
                Assert.Equal("B2|0", select.ValueCode + "|" + select.ValueID);
                select.ActiveControl = select.txtCode;
                select.txtCode.Text = "C3";
                Assert.False(select.ValidateCode(false));
                Assert.Equal("", select.ValueTitle);
            }
        }
    }
}
