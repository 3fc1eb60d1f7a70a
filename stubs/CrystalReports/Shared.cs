// Stand-in for the Crystal Reports runtime: the CrystalDecisions.Shared types the tree names.
namespace CrystalDecisions.Shared
{
    public enum PaperSize { PaperA4, PaperA3, PaperLetter }
    public enum PaperOrientation { Portrait, Landscape }
    public enum SortDirection { AscendingOrder, DescendingOrder }

    /// <summary>Page margins, in hundredths of an inch (as System.Drawing.Printing.Margins).</summary>
    public struct PageMargins
    {
        public PageMargins(int leftMargin, int topMargin, int rightMargin, int bottomMargin)
        {
            this.leftMargin = leftMargin; this.topMargin = topMargin; this.rightMargin = rightMargin; this.bottomMargin = bottomMargin;
        }
        public int leftMargin { get; set; }
        public int topMargin { get; set; }
        public int rightMargin { get; set; }
        public int bottomMargin { get; set; }
    }

    /// <summary>A report parameter, as the report classes hand it out.</summary>
    public interface IParameterField { }

    /// <summary>What a cached-report host passes when it asks for a cache key.</summary>
    public class RequestContext { }

    /// <summary>Named by the report classes' toolbox attribute only.</summary>
    public class ExportOptions { }
}
