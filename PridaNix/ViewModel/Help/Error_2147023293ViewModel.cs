/*
 * Help-page view model whose single command opens the Windows Appwiz.cpl control panel applet
 * through CommandHelper.RunApplication, with no arguments.
 */
using System.Windows.Input;
using PridaNix.Helper;
using System.Windows;
using GalaSoft.MvvmLight.Command;

namespace PridaNix.ViewModel.Help
{
    class Error_2147023293ViewModel : ViewModelBase
    {
        private ICommand _openAppwiz;
        public ICommand OpenAppwiz
        {
            get
            {
                // Created on first read and reused afterwards.
                if (_openAppwiz == null)
                    _openAppwiz = new RelayCommand(Appwiz);
                return _openAppwiz;
            }
        }
        public void Appwiz()
        {
            CommandHelper.RunApplication("Appwiz.cpl", "");
        }

    }
}
