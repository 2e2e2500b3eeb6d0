/*
 * Shows the license text from the project resources and lets the user go forward only after
 * accepting it. FinishStepCommand raises NextStep and is enabled by IsAcceptLicenseAgreement;
 * CancelStepCommand is always enabled and raises PrevStep.
 */
using GalaSoft.MvvmLight.CommandWpf;
using PridaNix.Properties;
using System;
using System.Windows;

namespace PridaNix.ViewModel
{
    class WelcomeViewModel : ViewModelBase
    {
        #region Constructor
        public WelcomeViewModel()
        {
            
        }
        #endregion

        #region Fields

        private RelayCommand _finishStepCommand;
        private RelayCommand _cancelStepCommand;

        public event EventHandler NextStep;
        public event EventHandler PrevStep;
        private bool _isAcceptLicenseAgreement;
        #endregion


        public RelayCommand FinishStepCommand
        {
            get
            {
                if (_finishStepCommand == null)
                    _finishStepCommand = new RelayCommand(Install, CanExecuteInstall);
                return _finishStepCommand;
            }
        }

        public RelayCommand CancelStepCommand
        {
            get
            {
                if (_cancelStepCommand == null)
                    _cancelStepCommand = new RelayCommand(CancelInstall, CanExecuteCancel);
                return _cancelStepCommand;
            }
        }

        public string LicenseAgrement
        {
            get { return Properties.Resources.LicenseAgrement; }
        }


        public bool IsAcceptLicenseAgreement
        {
            get { return this._isAcceptLicenseAgreement; }
            // The setter raises no CanExecuteChanged. The CommandWpf RelayCommand re-checks
            // CanExecuteInstall through CommandManager.RequerySuggested, so the button state
            // follows on the next requery.
            set
            {
                this._isAcceptLicenseAgreement = value;
                this.OnPropertyChanged("IsAcceptLicenseAgreement");
            }
        }

        #region Methods
        private void Install()
        {
            if (NextStep != null)
                NextStep(this, EventArgs.Empty);
        }

      

        private bool CanExecuteInstall()
        {
            return IsAcceptLicenseAgreement;
        }

        /// <summary>
        /// Cancelling is reported as PrevStep, because this class has no separate cancel event.
        /// </summary>
        private void CancelInstall()
        {
            if (PrevStep != null)
                PrevStep(this, EventArgs.Empty);
        }

        private bool CanExecuteCancel()
        {
            return true;
        }
        #endregion


    }
}
