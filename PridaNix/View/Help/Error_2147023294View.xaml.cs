/*
 * Help page code-behind with no logic beyond loading its markup.
 */
namespace PridaNix.View.Help
{
    public partial class Error_2147023294View
    {
        public Error_2147023294View()
        {
            InitializeComponent();
        }
    }
}
