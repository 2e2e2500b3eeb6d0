/*
 * Offers two commands that do nothing but raise one event each, so the prompt holds no state
 * beyond the two cached commands.
 */
using GalaSoft.MvvmLight.Command;
using System;
using System.Windows.Input;

namespace PridaNix.ViewModel
{
    /// <summary>
    /// Asks whether to quit setup: Continue raises NextCommand, Quit raises PrevCommand; the host
    /// decides what each one does.
    /// </summary>
    class CancelPromptViewModel : ViewModelBase
    {
        public event EventHandler NextCommand;
        public event EventHandler PrevCommand;

        private ICommand _continueCommand;
        private ICommand _quitCommand;

        public ICommand ContinueCommand
        {
            get
            {
                // The command is built on first read and reused afterwards; the lambda checks for
                // handlers each time it runs, so handlers attached later still fire, and with none
                // attached the command does nothing.
                if (_continueCommand == null)
                    _continueCommand = new RelayCommand(() => { if (NextCommand != null) NextCommand(this, EventArgs.Empty); });
                return _continueCommand;
            }
        }

        public ICommand QuitCommand
        {
            get
            {
                if (_quitCommand == null)
                    _quitCommand = new RelayCommand(() => { if (PrevCommand != null) PrevCommand(this, EventArgs.Empty); });
                return _quitCommand;
            }
        }
    }
}
