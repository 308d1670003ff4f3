namespace DRAVOLIO.My.Resources
{
    // The form's texts in each of its languages (Resources.resx, keys "<name>_<language>").
    internal static class Resources
    {
        private static System.Resources.ResourceManager resourceMan;

        internal static System.Resources.ResourceManager ResourceManager =>
            resourceMan ??= new System.Resources.ResourceManager("DRAVOLIO.My.Resources.Resources", typeof(Resources).Assembly);
    }
}
