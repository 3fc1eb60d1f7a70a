// Stand-in for Spire.DataExport: the enumerations the tree sets on CellExport.
namespace Spire.DataExport.Common
{
    public enum ActionType { None, OpenView }
    public enum ExportSource { DataTable }
}

namespace Spire.DataExport.XLS
{
    // Blue and xlColorBlue are the two names the callers use for the one colour.
    public enum CellColor { Blue, xlColorBlue = Blue, BrightColor4, DarkGreen }
    public enum XlsFontUnderline { Single, xlUnderlineSingle = Single }
    public enum HorizontalAlignment { Left, Center }
    public enum VerticalAlignment { Top }
}
