/*
 * Drives the step where the user picks a server or client installation, the program and data
 * folders, a company name and an SA password. A SQL connection test runs once about a second after
 * construction, on a WinForms timer tick, and runs again synchronously on every SAPassword
 * assignment. Its outcome sets IsSAPasswordCorrect and CanConnectToDB, which drive the error
 * visibilities and CanInstall. CanExecuteInstall enables FinishStepCommand by combining
 * CanInstall, the installation flags, the company name, the password state and free disk space.
 * Navigation is reported only through NextStep, PrevStep and CancelStep.
 */
using GalaSoft.MvvmLight.CommandWpf;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;
using PridaNix.Constant;
using PridaNix.Helper;
using System;
using System.Linq;
using System.IO;
using System.Resources;
using System.Threading;
using System.Windows;
using System.Windows.Input;
using PridaNix.Utillities;
using Timer = System.Windows.Forms.Timer;

namespace PridaNix.ViewModel
{
    class InstallationTypeViewModel : ViewModelBase
    {
        #region Fields
        private ICommand _finishStepCommand;
        private ICommand _prevStepCommand;
        private ICommand _cancelStep;
        private ICommand _setNornevelSetupPath;
        private ICommand _setSqlSetupPath;
        private ICommand _testConnection;
        private string _nornevelInstallationLocation;
        private bool _isClientInstallation;
        private string _dataInstallationLocation;
        private bool _isServerInstallation = true;
        private string _companyName = String.Empty;
        private string _saPassword = String.Empty;
        /// <summary>
        /// Starts true so that no invalid-password message shows before the first connection test
        /// finishes.
        /// </summary>
        private bool isSAPasswordCorrect = true;

        /// <summary>
        /// When true, TestConnection treats the password as correct whatever the server answers.
        /// The setter raises no notification and nothing in this class assigns it, so it must be
        /// set before the delayed test runs.
        /// </summary>
        public bool HasDefaultSAPassword { get; set; }

        /// <summary>
        /// Read only by CanInstall: when it is false, a server install is allowed without any
        /// connection. It raises no notification, so dependent visibilities update only on the next
        /// TestConnection.
        /// </summary>
        public bool HasSqlInstanceFound { get; set; }

        public event EventHandler NextStep;
        public event EventHandler PrevStep;
        public event EventHandler CancelStep;
        #endregion
        #region Constructor
        public InstallationTypeViewModel()
        {
            // Default program folder under Program Files; the trailing backslash is part of the
            // stored path.
            _nornevelInstallationLocation = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + @"\Example Vendor\Nornevel\";
            // Data folder defaults to the root of the system drive. GetPathRoot already ends in a
            // backslash, so "C:\" + "Nornevel\" gives "C:\Nornevel\".
            _dataInstallationLocation =  Path.GetPathRoot(Environment.SystemDirectory) + @"Nornevel\";
            // The test is deferred rather than run here, so construction returns before any
            // connection attempt.
            BeginTestConnection();
        }
        #endregion

        #region Public Methods
        public ICommand FinishStepCommand
        {
            get
            {
                if (_finishStepCommand == null)
                    _finishStepCommand = new RelayCommand(Install, CanExecuteInstall);
                return _finishStepCommand;
            }
        }

        public ICommand PrevStepCommand
        {
            get
            {
                if (_prevStepCommand == null)
                    _prevStepCommand = new RelayCommand(Back, () => true);
                return _prevStepCommand;
            }
        }

        public ICommand CancelStepCommand
        {
            get
            {
                if (_cancelStep == null)
                    _cancelStep = new RelayCommand(CancelSetup, () => true);
                return _cancelStep;
            }
        }

        public ICommand SetNornevelSetupPath
        {
            get
            {
                if (_setNornevelSetupPath == null)
                    _setNornevelSetupPath = new RelayCommand(OpenFileDialogForNornevel, () => true);
                return _setNornevelSetupPath;
            }
        }

        public ICommand SetSqlSetupPath
        {
            get
            {
                if (_setSqlSetupPath == null)
                    _setSqlSetupPath = new RelayCommand(OpenFileDialogForSql, () => true);
                return _setSqlSetupPath;
            }
        }


        public ICommand TestConnectionCommand
        {
            get
            {
                if (_testConnection == null)
                    _testConnection = new RelayCommand(BeginTestConnection);
                return _testConnection;
            }
        }
        public string NornevelInstallationLocation
        {
            get { return this._nornevelInstallationLocation; }
            set
            {
                this._nornevelInstallationLocation = value;
                this.OnPropertyChanged("NornevelInstallationLocation");
                this.OnPropertyChanged("NornevelLowDiskWarning");
                this.OnPropertyChanged("NornevelLowSpaceVisibilty");
            }
        }

        public string DataInstallationLocation
        {
            // Client installs read an empty string, but the stored folder is kept and comes back
            // when IsServerInstallation is set true again, which is why that setter notifies this
            // property.
            get { return this.IsServerInstallation ? this._dataInstallationLocation : ""; }
            set
            {
                this._dataInstallationLocation = value;
                this.OnPropertyChanged("DataInstallationLocation");
            }
        }


        public string CompanyName
        {
            get { return this._companyName; }
            set
            {
                this._companyName = value;
                this.OnPropertyChanged("CompanyName");
                // Notifying FinishStepCommand makes bindings re-read the command property after
                // the company name changes, because CanExecuteInstall checks that name.
                OnPropertyChanged("FinishStepCommand");
            }
        }
        public bool IsClientInstallation
        {
            get { return this._isClientInstallation; }
            set
            {
                this._isClientInstallation = value;
                this.OnPropertyChanged("IsClientInstallation");
                OnPropertyChanged("SAPasswordVisibility");
                OnPropertyChanged("ErrorConnectionTextVisbility");

            }
        }

        public bool IsServerInstallation
        {
            get { return this._isServerInstallation; }
            set
            {
                this._isServerInstallation = value;
                this.OnPropertyChanged("IsServerInstallation");
                OnPropertyChanged("DataInstallationLocation");
                OnPropertyChanged("SAPasswordVisibility");
                OnPropertyChanged("SAPasswordInvalidVisibility");
                OnPropertyChanged("ErrorConnectionTextVisbility");
            }
        }


        /// <summary>
        /// Derived only from IsClientInstallation. IsServerInstallation is a separate field, and
        /// nothing here keeps the two flags opposite, so each member follows whichever flag it
        /// reads.
        /// </summary>
        public InstallationType InstallationType
        {
            get
            {
                if (!IsClientInstallation)
                    return InstallationType.Server;
                return InstallationType.Client;
            }
        }


        public Visibility NornevelLowSpaceVisibilty
        {
            get
            {
                if (IsLowSpaceForNornevelInstallation)
                {
                    return Visibility.Visible;
                }
                return Visibility.Collapsed;
            }
        }

        public bool IsLowSpaceForNornevelInstallation
        {
            get
            {
                // Matches the drive whose root name equals the root of the target path; for
                // example, C:\Program Files\... gives C:\. If no drive matches, as with a network
                // path, the check reports enough space.
                var drive = DriveInfo.GetDrives().FirstOrDefault(t => t.RootDirectory.Name == Directory.GetDirectoryRoot(NornevelInstallationLocation));
                // A drive with exactly FileSize.NORNEVEL_FILE_SIZE bytes free passes.
                if (drive != null && drive.AvailableFreeSpace < FileSize.NORNEVEL_FILE_SIZE)
                {
                    return true;
                }
                return false;
            }
        }

        /// <summary>
        /// Returns 30 when space is low and 0 otherwise.
        /// </summary>
        public float NornevelLowDiskWarning
        {
            get
            {
                // Same condition as NornevelLowSpaceVisibilty, given as a number for bindings that
                // need one.
                if (IsLowSpaceForNornevelInstallation)
                    return 30;
                return 0;
            }
        }

        public string SAPassword
        {
            get { return this._saPassword; }
            set
            {
                this._saPassword = value;
                // The connection test runs synchronously on every assignment, before the change
                // notifications, so IsSAPasswordCorrect is already updated when bindings re-read
                // it.
                TestConnection();
                this.OnPropertyChanged("SAPassword");
                this.OnPropertyChanged("IsSAPasswordCorrect");
                OnPropertyChanged("SAPasswordInvalidVisibility");
            }
        }

        /// <summary>
        /// Returns 0 when the password is accepted and 30 otherwise; nothing in this class raises a
        /// change notification for it.
        /// </summary>
        public float SAPasswordInvalid
        {
            get
            {
                if (IsSAPasswordCorrect)
                {
                    return 0;
                }
                else
                {
                    return 30;
                }
            }
        }

        public Visibility SAPasswordInvalidVisibility
        {
            get
            {
                // Shown only for a server install with a rejected password; client installs never
                // show it, even after a failed test.
                if (IsSAPasswordCorrect || !this.IsServerInstallation)
                {
                    return Visibility.Collapsed;
                }
                return Visibility.Visible;
            }
        }

        public Visibility SAPasswordVisibility
        {
            get
            {
                // Unlike SAPasswordInvalidVisibility, this reads InstallationType, which comes
                // from IsClientInstallation, not from IsServerInstallation.
                if (InstallationType == InstallationType.Server && !IsSAPasswordCorrect)
                {
                    return Visibility.Visible;
                }

                return Visibility.Collapsed;
            }
        }
        
        public bool IsSAPasswordCorrect
        {
            get { return this.isSAPasswordCorrect; }
            // The setter raises no notification; TestConnection and BeginTestConnection raise the
            // dependent visibility properties themselves.
            set
            {
                this.isSAPasswordCorrect = value;
            }
        }

        /// <summary>
        /// Set by TestConnection: true for non-server installs, or when the server answered, even
        /// if it rejected the password.
        /// </summary>
        public bool CanConnectToDB
        {
            get;set;
        }

    

        public Visibility ErrorConnectionTextVisbility
        {
            get
            {
                if (CanInstall())
                    return Visibility.Collapsed;
                return Visibility.Visible;
            }
        }


        /// <summary>
        /// Server with HasSqlInstanceFound true and CanConnectToDB false is the only combination
        /// that reaches false. Client always passes, and Server with no instance found passes
        /// without any connection.
        /// </summary>
        private bool CanInstall()
        {
            if (InstallationType == Constant.InstallationType.Client)
                return true;
            if (InstallationType == Constant.InstallationType.Server && !HasSqlInstanceFound)
                return true;
            if (InstallationType == Constant.InstallationType.Server && HasSqlInstanceFound && CanConnectToDB)
                return true;
            return false;
        }
        #endregion

        #region Private Methods
        private void Install()
        {
            if (NextStep != null)
            {
                NextStep(this, EventArgs.Empty);
            }
        }

        private void Back()
        {
            if (PrevStep != null)
            {
                PrevStep(this, EventArgs.Empty);
            }
        }

        private void OpenFileDialogForNornevel()
        {
            using (var dlg = new System.Windows.Forms.FolderBrowserDialog())
            {
                if (dlg.ShowDialog() == System.Windows.Forms.DialogResult.OK)
                {
                    NornevelInstallationLocation = dlg.SelectedPath;
                }
            }
        }


        private void OpenFileDialogForSql()
        {
            using (var dlg = new System.Windows.Forms.FolderBrowserDialog())
            {
                if (dlg.ShowDialog() == System.Windows.Forms.DialogResult.OK)
                {
                    DataInstallationLocation = dlg.SelectedPath;
                }
            }
        }


        private bool CanExecuteInstall()
        {
            if (!CanInstall())
                return false;
            // A server install needs a non-empty company name and an accepted password, while a
            // client install needs neither. In both cases, low free space on the program drive
            // blocks installing.
            return ((IsServerInstallation && !String.IsNullOrEmpty(CompanyName) && IsSAPasswordCorrect) || IsClientInstallation)
                    && !IsLowSpaceForNornevelInstallation;
        }

        private void CancelSetup()
        {
            if (CancelStep != null)
                CancelStep(this, EventArgs.Empty);
        }

        private void BeginTestConnection()
        {
            IsSAPasswordCorrect = true;
            OnPropertyChanged("SAPasswordInvalidVisibility");
            // A WinForms timer raises Tick through the message loop of the thread that created it,
            // so the test runs on that thread about one second later.
            var timer = new Timer();
            timer.Interval = 1000;
            timer.Tick += new EventHandler(timer_Tick);
            timer.Start();
            
        }

        void timer_Tick(object sender, EventArgs e)
        {
            // Disposing the timer after its first tick stops it, so the test runs once; each
            // TestConnectionCommand run creates a new timer.
            TestConnection();
            (sender as Timer).Dispose();
        }

        private void TestConnection()
        {
            var connectionResult = DatabaseHelper.CanConnectToLocalNornevelInstance(SAPassword);
            // If HasDefaultSAPassword is false and the helper reports InvalidSAPassword, the flag
            // becomes false. Any other failure leaves the password counted as correct, because
            // only that result blames the password.
            if (HasDefaultSAPassword || connectionResult == SqlError.Success)
                IsSAPasswordCorrect = true;
            else
                IsSAPasswordCorrect = connectionResult != SqlError.InvalidSAPassword;

            // InvalidSAPassword still counts as connectable because the server responded. Other
            // failures make a server install unconnectable, and CanInstall then fails if an
            // instance was found.
            CanConnectToDB = !IsServerInstallation || ((connectionResult == SqlError.Success) || (connectionResult == SqlError.InvalidSAPassword));
            OnPropertyChanged("SAPasswordInvalidVisibility");
            OnPropertyChanged("SAPasswordVisibility");
            OnPropertyChanged("ErrorConnectionTextVisbility");


        }
        #endregion
    }
}
