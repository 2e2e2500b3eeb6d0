/*
 * Code-behind of the installation type view, which only loads its markup.
 */
namespace PridaNix.View
{
    public partial class InstallationTypeView
    {
        public InstallationTypeView()
        {
            InitializeComponent();
        }
    }
}
