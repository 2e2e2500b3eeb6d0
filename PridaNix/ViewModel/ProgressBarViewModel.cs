/*
 * Supplies the progress page: a progress value, a text naming the package being processed, and a
 * spinner image swapped every five seconds. A DispatcherTimer started in the constructor cycles
 * CurrentImage through ImageBrush resources loaded from a resource dictionary.
 * CurrentOperationText joins a localized install or uninstall prefix with the localized name of
 * CurrentPackageId. The cancel command raises CancelStep.
 */
using GalaSoft.MvvmLight.Command;
using PridaNix.Constant;
using System;
using System.Threading;
using System.Timers;
using System.Windows;
using System.Windows.Input;
using System.Windows.Media;
using System.Windows.Threading;
using Timer = System.Timers.Timer;

namespace PridaNix.ViewModel
{
    class ProgressBarViewModel : ViewModelBase
    {
        private ResourceDictionary _imageResource;
        private int _currentImageIndex = 1;

        #region Constructor
        public ProgressBarViewModel()
        {
            _imageResource = new ResourceDictionary();  
            // The pack URI loads ImageResource.xaml from this assembly's resources; every key
            // built by GetNextImageKey must exist there.
            _imageResource.Source = new Uri("pack://application:,,,/PridaNix;component/Resources/ImageResource.xaml");
            _timer = new Timer();
            _timer.Interval = 5000;
            // DispatcherTimer ticks on the dispatcher of the constructing thread, so CurrentImage
            // is assigned on that thread. CurrentImage stays null until the first tick, five
            // seconds after construction.
            var dispatcherTimer = new DispatcherTimer();
            
            dispatcherTimer.Tick += new EventHandler(dispatcherTimer_Tick);
            dispatcherTimer.Interval = new TimeSpan(0, 0, 5);
            dispatcherTimer.Start();
        }

        void dispatcherTimer_Tick(object sender, EventArgs e)
        {
            CurrentImage = (ImageBrush)this._imageResource[GetNextImageKey()];
        }

        private string GetNextImageKey()
        {
            // The index runs from 1 to 5 and wraps: starting at 1, the ticks give SpinPic2,
            // SpinPic3, SpinPic4, SpinPic5, then SpinPic1 again.
            this._currentImageIndex++;
            if (this._currentImageIndex > 5)
                this._currentImageIndex = 1;
            return "SpinPic" + this._currentImageIndex;
        }
        #endregion

        #region Fields


        public event EventHandler CancelStep;

        public string CurrentPackageId
        {
            get { return this._currentPackageId; }
            set
            {
                this._currentPackageId = value;
                this.OnPropertyChanged("CurrentPackageId");
                // CurrentOperationText depends on the package id, so it is notified as well.
                this.OnPropertyChanged("CurrentOperationText");
            }
        }

        public int ProgressValue
        {
            get { return this._progressValue; }
            set
            {
                this._progressValue = value;
                this.OnPropertyChanged("ProgressValue");
            }
        }

        public ICommand CancelCommand
        {
            get
            {
                if (_cancelCommand == null)
                    _cancelCommand = new RelayCommand(CancelSetup, () => true);
                return _cancelCommand;
            }
        }

        private void CancelSetup()
        {
            if (CancelStep != null)
                CancelStep(this, EventArgs.Empty);

        }

        public ImageBrush CurrentImage
        {
            get { return _currentImage; }
            set
            {
                this._currentImage = value;
                OnPropertyChanged("CurrentImage");
            }
        }

        public string CurrentOperationText
        {
            get
            {
                {

                    // Returns empty text when no package id is set or the current culture has no
                    // string for it. Otherwise, for an install of package A localized as Alpha,
                    // the result is the install prefix string followed directly by Alpha, with no
                    // separator added here. Both prefix keys must match the resource keys exactly
                    // as written.
                    if (!String.IsNullOrEmpty(this._currentPackageId))
                    {
                        if (this.CurrentCultureLocalizedString.ContainsKey(this._currentPackageId))
                        {
                            if (this.LaunchAction == Microsoft.Tools.WindowsInstallerXml.Bootstrapper.LaunchAction.Uninstall)
                                return this.CurrentCultureLocalizedString["Unistalling"] + this.CurrentCultureLocalizedString[this._currentPackageId];
                            return this.CurrentCultureLocalizedString["Installting"] + this.CurrentCultureLocalizedString[this._currentPackageId];
                        }
                    }
                    return "";
                }
            }
        }

        public Visibility InstallProgressVisibility
        {
            get
            {
                // Collapsed during uninstall, so only installs show the progress element.
                // LaunchAction changes raise no notification here.
                if (this.LaunchAction == Microsoft.Tools.WindowsInstallerXml.Bootstrapper.LaunchAction.Uninstall)
                    return Visibility.Collapsed;
                return Visibility.Visible;
            }
        }

        #endregion

        #region Private Member
        private string _currentPackageId;
        private int _progressValue;
        private ICommand _cancelCommand;
        private Timer _timer;
        private ImageBrush _currentImage;
        #endregion
    }
}
