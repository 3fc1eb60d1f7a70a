// Stand-in for Telerik WinControls: RadForm and the tabbed form on a plain WinForms Form.
using System.ComponentModel;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    public partial class RadForm : Form, ISupportInitialize
    {
        private readonly RootRadElement rootElement = new RootRadElement();

        /// <summary>Name of the theme the form asks for; the stand-in draws plainly.</summary>
        public string ThemeName { get; set; }

        public RootRadElement RootElement { get { return rootElement; } }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadTabbedForm : RadForm
    {
    }

    /// <summary>The tab strip of a tabbed form, on a TabControl.</summary>
    public partial class RadTabbedFormControl : TabControl, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadTabbedFormControlTab : TabPage
    {
    }
}
