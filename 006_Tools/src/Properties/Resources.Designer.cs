namespace Tools.Properties
{
    /// <summary>
    /// The library's images, read from Properties/Resources.resx.
    /// </summary>
    internal class Resources
    {
        private static global::System.Resources.ResourceManager resourceMan;

        internal static global::System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if (resourceMan == null)
                    resourceMan = new global::System.Resources.ResourceManager("Tools.Properties.Resources", typeof(Resources).Assembly);
                return resourceMan;
            }
        }

        internal static System.Drawing.Icon azOk { get { return (System.Drawing.Icon)ResourceManager.GetObject("azOk"); } }
        internal static System.Drawing.Icon azOkOver { get { return (System.Drawing.Icon)ResourceManager.GetObject("azOkOver"); } }
        internal static System.Drawing.Icon azSomeOk2 { get { return (System.Drawing.Icon)ResourceManager.GetObject("azSomeOk2"); } }
        internal static System.Drawing.Icon azSomeOkOver2 { get { return (System.Drawing.Icon)ResourceManager.GetObject("azSomeOkOver2"); } }
        internal static System.Drawing.Icon azSelBox { get { return (System.Drawing.Icon)ResourceManager.GetObject("azSelBox"); } }
        internal static System.Drawing.Icon azSelBoxOver { get { return (System.Drawing.Icon)ResourceManager.GetObject("azSelBoxOver"); } }
    }
}
