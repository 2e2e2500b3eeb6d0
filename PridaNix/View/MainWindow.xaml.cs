/*
 * Loads the window markup; on closing, passes the CancelEventArgs to CloseWindowCommand, so the
 * DataContext must be a MainViewModel.
 */
using System.ComponentModel;

namespace PridaNix.View
{
    public partial class MainWindow
    {
        public MainWindow()
        {
            InitializeComponent();
        }

        private void Window_Closing(object sender, CancelEventArgs e)
        {
            ((MainViewModel)DataContext).CloseWindowCommand.Execute(e);
        }
    }
}
