/*
 * Code-behind of the main help page; the constructor only loads its markup.
 */
namespace PridaNix.View.Help
{
    public partial class MainHelp
    {
        public MainHelp()
        {
            InitializeComponent();
        }
    }
}
