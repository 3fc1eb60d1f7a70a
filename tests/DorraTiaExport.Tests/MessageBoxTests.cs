using System.Windows.Forms;
using Xunit;

namespace DorraTiaExport.Tests
{
    /// <summary>DorraTia.pMessageBox: the right-to-left message box.</summary>
    public class MessageBoxTests
    {
        /// <summary>
        /// pMessageBox.Show's job: the box comes up with its title and buttons and gives back the
        /// button the user chose.
        /// </summary>
        [Fact]
        public void ShowGivesBackTheUsersAnswer()
        {
            using (Dialogs dialogs = new Dialogs())
            {
                dialogs.Answer = f => DialogResult.No;
                Assert.Equal(DialogResult.No, DorraTia.pMessageBox.Show("حذف شود؟", "توجه", MessageBoxButtons.YesNo));
                Assert.Equal(new[] { "توجه" }, dialogs.Titles);
            }
        }
    }
}
