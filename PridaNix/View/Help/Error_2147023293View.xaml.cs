/*
 * Code-behind of a help page; InitializeComponent loads the markup-defined content.
 */
namespace PridaNix.View.Help
{
    public partial class Error_2147023293View
    {
        public Error_2147023293View()
        {
            InitializeComponent();
        }
    }
}
