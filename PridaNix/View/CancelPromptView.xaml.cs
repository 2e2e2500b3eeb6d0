/*
 * Code-behind of the cancel prompt view; the constructor only loads its markup.
 */
namespace PridaNix.View
{
    public partial class CancelPromptView
    {
        public CancelPromptView()
        {
            InitializeComponent();
        }
    }
}
