namespace ValviLia.Properties
{
    /// <summary>The images of FrmReportReservations' buttons.</summary>
    internal class Resources
    {
        private static System.Resources.ResourceManager resourceMan;

        internal static System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if (resourceMan == null)
                    resourceMan = new System.Resources.ResourceManager("ValviLia.Properties.Resources", typeof(Resources).Assembly);
                return resourceMan;
            }
        }

        internal static System.Drawing.Bitmap Exit_32x32 { get { return (System.Drawing.Bitmap)ResourceManager.GetObject("Exit_32x32"); } }
        internal static System.Drawing.Bitmap lens_32x32 { get { return (System.Drawing.Bitmap)ResourceManager.GetObject("lens_32x32"); } }
        internal static System.Drawing.Bitmap print_32x32 { get { return (System.Drawing.Bitmap)ResourceManager.GetObject("print_32x32"); } }
    }
}
