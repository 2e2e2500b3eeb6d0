/*
 * Opens a modal help dialog for an error code when this assembly has a view model type named
 * Error_, then the code's absolute value, then ViewModel. For example, -2147023293 looks for
 * Error_2147023293ViewModel. If no such type exists, nothing is shown.
 */
using System;
using System.Linq;
using System.Reflection;
using PridaNix.View.Help;
using PridaNix.ViewModel.Help;

namespace PridaNix.Utillities
{
    public static class DisplayService
    {
        public static void ShowHelp(int errorCode)
        {
            // Math.Abs throws OverflowException for int.MinValue.
            var errorViewModel =
              Assembly.GetExecutingAssembly().GetTypes()
                  .FirstOrDefault(t => t.Name == "Error_" + Math.Abs(errorCode) + "ViewModel");

            if (errorViewModel != null)
            {
                var mainHelp = new MainHelp();
                var mainHelpVm = new MainHelpViewModel();
                // The found type must derive from ViewModelBase and have a parameterless
                // constructor, otherwise creation or the cast throws.
                var currentPage = (ViewModel.ViewModelBase)Activator.CreateInstance(errorViewModel);
                mainHelpVm.CurrentPage = currentPage;
                mainHelp.DataContext = mainHelpVm;
                mainHelp.ShowDialog();
            }
        } 
    }
}
