/*
 * Empty help-page view model that adds nothing to ViewModelBase.
 */
using PridaNix.Helper;
using System.Windows;

namespace PridaNix.ViewModel.Help
{
    class Error_2067919934ViewModel : ViewModelBase
    {
    }
}
