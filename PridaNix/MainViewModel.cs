/*
 * Drives a WiX bootstrapper wizard by holding one current page view model and swapping it in
 * response to events from the page view models and from the installer model. The constructor hooks
 * the model's package, progress and completion events, then picks the first page: the welcome page
 * for a fresh install, the progress page at once when resuming after a reboot, or the change-setup
 * page otherwise. Each page's next, previous or cancel event moves CurrentPage on, and the cancel
 * prompt returns to the page saved in _oldCurrentPage. A cancel during installation makes progress
 * callbacks answer Suspend until the prompt resolves to Continue or Abort, and the completion
 * event fills and shows the summary page.
 */
using GalaSoft.MvvmLight.CommandWpf;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;
using System.ComponentModel;
using System.Windows;
using System.Windows.Input;
using PridaNix.ViewModel;
using System.Collections.Generic;
using System;
using PridaNix.Utillities;
using PridaNix.Constant;

namespace PridaNix
{
    public class MainViewModel : INotifyPropertyChanged
    {
        IModel _model;
        WelcomeViewModel _welcomeViewModel;
        InstallationTypeViewModel _installationTypeViewModel;
        ProgressBarViewModel _progrssBarViewModel;
        ChangeSetupViewModel _changeSetupViewModel;
        CancelPromptViewModel _cancelPromptViewModel;
        SetupSummaryViewModel _setupSummaryViewModel;
        ViewModelBase _currentPage;
        /// <summary>
        /// _oldCurrentPage is the page the cancel prompt's next command restores; each handler that
        /// opens the prompt sets it first.
        /// </summary>
        ViewModelBase _oldCurrentPage;

        RelayCommand<System.ComponentModel.CancelEventArgs> _closeWindowCommand;
        /// <summary>
        /// Read by _model_ProgressChanged on every progress callback: Suspend is set when cancel is
        /// pressed during progress, and the cancel prompt turns it into Abort or Continue.
        /// </summary>
        Result _currentState;
        /// <summary>
        /// Passed to the progress and summary pages; it is set to Install for fresh installs and
        /// upgrades and to Uninstall for removal.
        /// </summary>
        LaunchAction _launchAction;
        ICommand _closeCommand = null;

        bool _closeIsEnabled;

        public MainViewModel(IModel model)
        {
            _model = model;
            _model.PackageChanged += new EventHandler<ExecutePackageBeginEventArgs>(_model_PackageChanged);
            _model.ProgressChanged += new EventHandler<ProgressEventArgs>(_model_ProgressChanged);
            _model.SetupFinished += new EventHandler<ApplyCompleteEventArgs>(_model_SetupFinished);

            CloseIsEnabled = true;

            // Subscribing here creates the progress, summary and cancel-prompt view models through
            // their lazy getters, so their events are hooked on every start path, including resume
            // after reboot.
            ProgressBarViewModel.CancelStep += ProgressBarViewModel_CancelStep;
            SetupSummaryViewModel.NextStep += SetupSummaryViewModel_NextStep;
            SetupSummaryViewModel.CancelStep += SetupSummaryViewModel_CancelStep;

            CancelPromptViewModel.NextCommand += CancelPromptViewModel_NextCommand;
            CancelPromptViewModel.PrevCommand += CancelPromptViewModel_PrevCommand;

            // Resume after reboot wins over the new-install flag: the first branch requires it
            // false, and the second skips every wizard page and starts the install with no
            // arguments.
            if (_model.IsNewInstall && !_model.IsResumeAfterReboot)
            {
                _launchAction = LaunchAction.Install;
                CurrentPage = WelcomeViewModel;

                WelcomeViewModel.NextStep += WelcomeViewModel_NextStep;
                WelcomeViewModel.PrevStep += WelcomeViewModel_PrevStep;

                InstallationTypeViewModel.NextStep += InstallationTypeViewModel_NextStep;
                InstallationTypeViewModel.PrevStep += InstallationTypeViewModel_PrevStep;
                InstallationTypeViewModel.CancelStep += InstallationTypeViewModel_CancelStep;
                
            }
            else if (model.IsResumeAfterReboot)
            {
                Install();

            }
             else
            {
                // Maintenance path: the change-setup page decides between uninstall and upgrade.
                ChangeSetupViewModel.NextStep += ChangeSetupViewModel_NextStep;
                ChangeSetupViewModel.PrevStep += ChangeSetupViewModel_PrevStep;

                CurrentPage = ChangeSetupViewModel;
            }
        }


        WelcomeViewModel WelcomeViewModel 
        { 
            get 
            {
                if (_welcomeViewModel == null)
                {
                    // The flow-direction handler is attached only here, together with creation, so
                    // it is hooked once.
                    _welcomeViewModel = new WelcomeViewModel();
                    _welcomeViewModel.FLowDirectionChanged+=new EventHandler(_welcomeViewModel_FLowDirectionChanged);
                }

                return _welcomeViewModel;
            }
        }

        /// <summary>
        /// Re-raises both layout properties so bindings read them again from the current page after
        /// a language change.
        /// </summary>
        void _welcomeViewModel_FLowDirectionChanged(object sender, EventArgs e)
        {
            OnPropertyChanged("HorizontalAlignment");
            OnPropertyChanged("FlowDirection");
        }

        InstallationTypeViewModel InstallationTypeViewModel 
        { 
            get
            {
                if (_installationTypeViewModel == null)
                {
                    // The SQL flags are copied from the model once, when the page is first built.
                    _installationTypeViewModel = new InstallationTypeViewModel()
                    {

                        HasDefaultSAPassword = _model.HasDefaultSAPassword,
                        HasSqlInstanceFound = _model.HasSqlInstanceFound
                    };
                }

                return _installationTypeViewModel;
            }
        }

        ProgressBarViewModel ProgressBarViewModel 
        { 
            get
            {
                if (_progrssBarViewModel == null)
                {
                    _progrssBarViewModel = new ProgressBarViewModel();
                }

                return _progrssBarViewModel;
            }
        }


        ChangeSetupViewModel ChangeSetupViewModel 
        { 
            get
            {
                if (_changeSetupViewModel == null)
                {
                    // Seeded with the model's previous installation type.
                    _changeSetupViewModel = new ChangeSetupViewModel(_model.PrevInstallationType);
                }

                return _changeSetupViewModel;
            }
        }
        CancelPromptViewModel CancelPromptViewModel 
        { 
            get
            {
                if (_cancelPromptViewModel == null)
                {
                    _cancelPromptViewModel = new CancelPromptViewModel();
                }

                return _cancelPromptViewModel;
            }
        }
        SetupSummaryViewModel SetupSummaryViewModel 
        { 
            get
            {
                if (_setupSummaryViewModel == null)
                {
                    _setupSummaryViewModel = new SetupSummaryViewModel();
                }

                return _setupSummaryViewModel;
            }
        }

        public ViewModelBase CurrentPage 
        { 
            get
            {
                return _currentPage;
            }
            private set
            {
                _currentPage = value;
                OnPropertyChanged("CurrentPage");

                // Entering the progress page disables the close button; the comparison works
                // because the getter returns the same cached instance each time.
                if (value == ProgressBarViewModel)
                {
                    CloseIsEnabled = false;
                }
            }
        }


        public RelayCommand<System.ComponentModel.CancelEventArgs> CloseWindowCommand
        {
            get
            {
                if (_closeWindowCommand == null)
                {
                    _closeWindowCommand = new RelayCommand<System.ComponentModel.CancelEventArgs>(args =>
                    {
                        // Cancels the window's closing event only while the progress page is
                        // showing; on every other page the close goes ahead.
                        args.Cancel = (CurrentPage == ProgressBarViewModel);
                    });
                }

                return _closeWindowCommand;
            }
        }

        public ICommand CloseCommand
        {
            get
            {
                if (_closeCommand == null)
                {
                    _closeCommand = new RelayCommand(CloseUI, CanClose);
                }
                return _closeCommand;
            }
        }


        /// <summary>
        /// Both layout properties read from CurrentPage, which each constructor path sets.
        /// </summary>
        public FlowDirection FlowDirection
        {
            get
            {
                return CurrentPage.FlowDirection;
            }
        }


        public HorizontalAlignment HorizontalAlignment
        {
            get
            {
                // Right-to-left languages align the element left, others right.
                return CurrentPage.CurrentLanguage.IsRightToLeft ? HorizontalAlignment.Left : HorizontalAlignment.Right;
            }
        }

        public bool CloseIsEnabled
        {
            get
            {
                return _closeIsEnabled;
            }
            set
            {
                _closeIsEnabled = value;
                OnPropertyChanged("CloseIsEnabled");
            }
        }



        private void CloseUI()
        {
            ManagedUx.Close();
        }


        /// <summary>
        /// Close stays disabled on the welcome page; the comparison creates the welcome view model
        /// if it does not yet exist.
        /// </summary>
        private bool CanClose()
        {
            return CurrentPage != WelcomeViewModel;
        }

        private List<string> GetSummayItem(List<PackageInstallStatus> packageInstallStatus)
        {
            List<string> result = new List<string>();

            foreach (PackageInstallStatus item in packageInstallStatus)
                result.Add("PackageId = " + item.PackageId + " installs with status = " + item.StatusCode.ToString());

            return result;
        }
       
        /// <summary>
        /// Passes the wizard's choices to the model, then shows the progress page with LaunchAction
        /// Install.
        /// </summary>
        private void Install(string installationLocation, InstallationType installationType, string dataInstallationLocation, string companyName,
            string saPassword )
        {
            _model.Install(installationLocation, installationType, dataInstallationLocation, companyName, saPassword);
            ProgressBarViewModel.LaunchAction = LaunchAction.Install;
            CurrentPage = ProgressBarViewModel;
        }

        /// <summary>
        /// Used on resume after reboot: the model installs with no wizard input.
        /// </summary>
        private void Install()
        {
            _model.Install( );
            ProgressBarViewModel.LaunchAction = LaunchAction.Install;
            CurrentPage = ProgressBarViewModel;
        }

        /// <summary>
        /// The change-setup page's previous action opens the cancel prompt rather than going back,
        /// saving that page for a later return.
        /// </summary>
        private void ChangeSetupViewModel_PrevStep(object sender, EventArgs e)
        {
            _oldCurrentPage = ChangeSetupViewModel;
            CurrentPage = CancelPromptViewModel;
        }



        private void _model_SetupFinished(object sender, ApplyCompleteEventArgs e)
        {
            // A zero status takes the success branch; any other value, including the two codes
            // tested first, yields a one-entry summary list carrying that raw status instead of
            // the model's per-package list.
            int ss = e.Status;
            if (ss == -2147023294 || ss==-2067919934) //0x80070642 , 0x84BE0BC2
            {
                List<PackageInstallStatus> packageInstallStatus = new List<PackageInstallStatus>();

                packageInstallStatus.Add(new PackageInstallStatus()
                {
                    StatusCode = ss,
                    PackageId = "Nornevel"
                });

                SetupSummaryViewModel.SummaryItemStatus = packageInstallStatus;

            }
            else if (e.Status != 0)
            {
                List<PackageInstallStatus> packageInstallStatus = new List<PackageInstallStatus>();

                packageInstallStatus.Add(new PackageInstallStatus()
                {
                    StatusCode = e.Status,
                    PackageId = "Nornevel"
                });

                SetupSummaryViewModel.SummaryItemStatus = packageInstallStatus;

            }
            else
            {
                // Only on success are the launch action and restart flag set on the summary page;
                // for example, status 0 after an uninstall shows the model's package list with
                // LaunchAction Uninstall.
                SetupSummaryViewModel.LaunchAction = _launchAction;
                SetupSummaryViewModel.SummaryItemStatus = _model.PackageInstallStatus;
                SetupSummaryViewModel.RestartRequired = _model.NeedRestart;

            }

            // The summary page is shown whatever the status.
            CurrentPage = SetupSummaryViewModel;
        }
        private void MainWindow_Closing(object sender, CancelEventArgs e)
        {
            if (CurrentPage == ProgressBarViewModel)
            {
                e.Cancel = true;
            }
        }


        /// <summary>
        /// Exits setup: a suspended install is switched to Abort so the next progress callback
        /// aborts it, then the exit code is set to 1 and the UI closes. Outside a suspension the
        /// state is left unchanged.
        /// </summary>
        private void CancelPromptViewModel_PrevCommand(object sender, EventArgs e)
        {


            if (_currentState == Result.Suspend)
            {
                _currentState = Result.Abort;
            }

            _model.ExitCode = 1;
            ManagedUx.Close();
        }

        /// <summary>
        /// Returns to the interrupted page; a suspended install becomes Continue, after which
        /// progress callbacks no longer override the engine's result.
        /// </summary>
        private void CancelPromptViewModel_NextCommand(object sender, EventArgs e)
        {

            if (_currentState == Result.Suspend)
            {
                _currentState = Result.Continue;
            }

            CurrentPage = _oldCurrentPage;
        }


        /// <summary>
        /// Cancel on the installation-type page saves it and opens the prompt.
        /// </summary>
        private void InstallationTypeViewModel_CancelStep(object sender, EventArgs e)
        {
            _oldCurrentPage = CurrentPage;
            CurrentPage = CancelPromptViewModel;
        }

        /// <summary>
        /// Runs for each progress report: while the cancel prompt is open it answers Suspend, and
        /// once aborted it answers Abort on every later report. The percentage is forwarded to the
        /// progress bar either way.
        /// </summary>
        void _model_ProgressChanged(object sender, ProgressEventArgs e)
        {
            if (_currentState == Result.Suspend)
            {
                e.Result = Result.Suspend;
            }
            else if (_currentState == Result.Abort)
            {
                e.Result = Result.Abort;
            }

            ProgressBarViewModel.ProgressValue = e.ProgressPercentage;
        }

        void _model_PackageChanged(object sender, ExecutePackageBeginEventArgs e)
        {

            // Shows which package the engine is starting.
            ProgressBarViewModel.CurrentPackageId = e.PackageId;

        }

        /// <summary>
        /// Uninstall or upgrade is chosen from the page's flags, with uninstall checked first; both
        /// paths then show the progress page with the chosen launch action. Upgrade passes the
        /// selected database name.
        /// </summary>
        void ChangeSetupViewModel_NextStep(object sender, EventArgs e)
        {

            if (ChangeSetupViewModel.IsUninstall)
            {
                _launchAction = LaunchAction.Uninstall;
                _model.Uninstall();

            }
            else if (ChangeSetupViewModel.IsUpgrade)
            {
                _launchAction = LaunchAction.Install;
                _model.Upgrade(ChangeSetupViewModel.SelectedDbName);
            }


            ProgressBarViewModel.LaunchAction = _launchAction;
            CurrentPage = ProgressBarViewModel;
        }

        private void InstallationTypeViewModel_PrevStep(object sender, EventArgs e)
        {
            // Going back from installation type returns to the welcome page.
            CurrentPage = WelcomeViewModel;
        }

        private void InstallationTypeViewModel_NextStep(object sender, EventArgs e)
        {
            Install(InstallationTypeViewModel.NornevelInstallationLocation,
                    InstallationTypeViewModel.InstallationType,
                    InstallationTypeViewModel.DataInstallationLocation,
                    InstallationTypeViewModel.CompanyName,
                    InstallationTypeViewModel.SAPassword);
        }

        private void WelcomeViewModel_PrevStep(object sender, EventArgs e)
        {
            // The welcome page's previous action opens the cancel prompt, saving the welcome page
            // for a return.
            _oldCurrentPage = WelcomeViewModel;
            CurrentPage = CancelPromptViewModel;
        }

        private void WelcomeViewModel_NextStep(object sender, EventArgs e)
        {
            CurrentPage = InstallationTypeViewModel;
        }


        /// <summary>
        /// The state is set to Suspend before the prompt opens, so the next progress callback
        /// already reports Suspend.
        /// </summary>
        private void ProgressBarViewModel_CancelStep(object sender, EventArgs e)
        {
            _oldCurrentPage = CurrentPage;
            _currentState = Result.Suspend;
            CurrentPage = CancelPromptViewModel;
        }


        private void SetupSummaryViewModel_NextStep(object sender, EventArgs e)
        {
            // Finishing on the summary page closes the UI.
            CloseUI();
        }

        private void SetupSummaryViewModel_CancelStep(object sender, EventArgs e)
        {
            // Cancelling on the summary page clears the model's restart request.
            _model.NeedRestart = false;
        }

        public event PropertyChangedEventHandler PropertyChanged;
        /// <summary>
        /// Checks for subscribers first, since invoking an event with no handlers attached would
        /// throw.
        /// </summary>
        protected virtual void OnPropertyChanged(string propertyName)
        {
            if (this.PropertyChanged != null)
                this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
        }
    }
}
