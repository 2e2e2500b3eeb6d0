/*
 * Builds the closing summary: one check-list entry per package result, with a localized success or
 * error message, a help link for known exit codes, and Finish or Restart button text.
 * SummaryItemStatus and RestartRequired must be set before the view reads SummaryItems,
 * CancelVisibility or FinishButtonText, because none of them raises a change notification and
 * SummaryItems is built only once. Finish raises NextStep. Cancel, shown only when a restart is
 * required, raises CancelStep.
 */
using GalaSoft.MvvmLight.Command;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;
using PridaNix.Constant;
using PridaNix.Utillities;
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Input;

namespace PridaNix.ViewModel
{
    class SetupSummaryViewModel : ViewModelBase
    {

        #region Events
        public event EventHandler NextStep;
        public event EventHandler CancelStep;
        #endregion



        #region Properties


        private List<HelpCheckListItem> _summayItems;
        private ICommand _finishCommand;
        private ICommand _cancelStepCommand;

        public List<PackageInstallStatus> SummaryItemStatus { get; set; }
        public bool RestartRequired { get; set; }
        public List<HelpCheckListItem> SummaryItems
        {
            get
            {
                // Built once from SummaryItemStatus and cached, so later changes to that list are
                // not reflected. A null SummaryItemStatus at this point throws in the foreach.
                if (this._summayItems == null)
                {
                    this._summayItems = new List<HelpCheckListItem>();
                    foreach (var summaryItemStatus in SummaryItemStatus)
                    {
                        var checkListItem = this.TranslateSummayItemStatus(summaryItemStatus);
                        // Each entry gets its own command, which passes the clicked item to
                        // OpenHelp so help is shown for that item's status code.
                        checkListItem.HelpClick = new RelayCommand<HelpCheckListItem>(OpenHelp);
                        _summayItems.Add(checkListItem);
                    }
                }
                return this._summayItems;
            }
        }

        private void OpenHelp(HelpCheckListItem checkListItem)
        {
            DisplayService.ShowHelp(checkListItem.StatusCode);
        }

        public Visibility CancelVisibility
        {
            get
            {
                // RestartRequired also switches FinishButtonText to the btnRestart string.
                if (RestartRequired)
                    return Visibility.Visible;
                return Visibility.Collapsed;
            }
        }


        public string FinishButtonText
        {
            get
            {
                if (RestartRequired)
                    return CurrentCultureLocalizedString["btnRestart"];
                return CurrentCultureLocalizedString["btnFinish"];
            }
        }

        public ICommand FinishStepCommand
        {
            get
            {
                if (_finishCommand == null)
                    _finishCommand = new RelayCommand(Finish, () => true);
                return _finishCommand;
            }
        }

        public ICommand CancelStepCommand
        {
            get
            {
                if (_cancelStepCommand == null)
                    _cancelStepCommand = new RelayCommand(Cancel, () => true);
                return _cancelStepCommand;
            }
        }
        #endregion

        #region Methods


        private void Finish()
        {
            if (NextStep != null)
            {
                NextStep(this, EventArgs.Empty);
            }
        }


        private void Cancel()
        {
            if (CancelStep != null)
                CancelStep(this, EventArgs.Empty);
        }


        private HelpCheckListItem TranslateSummayItemStatus(PackageInstallStatus item)
        {
            var result = new HelpCheckListItem();
            // If the current language or the package id has no localized string, an empty
            // HelpCheckListItem is returned with nothing set on it.
            if (ViewModel.ViewModelBase.LocalizeString.ContainsKey(this.CurrentLanguage) && ViewModelBase.LocalizeString[this.CurrentLanguage].ContainsKey(item.PackageId))
            {
                string resourceValue = ViewModelBase.LocalizeString[this.CurrentLanguage][item.PackageId];
                // Status 0 counts as success: the message gets the package name as its {0}
                // argument, help is collapsed, and the item is marked true with code 0.
                if (item.StatusCode == 0)
                {
                    string message = "";
                    if (this.LaunchAction == Microsoft.Tools.WindowsInstallerXml.Bootstrapper.LaunchAction.Uninstall)
                        message = ViewModelBase.LocalizeString[this.CurrentLanguage]["PackageUninstalledSuccessfully"];
                    else
                        message = ViewModelBase.LocalizeString[this.CurrentLanguage]["PackageInstalledSuccessfully"];
                    result.SetCheckListItem(Visibility.Collapsed, string.Format(message,
                        resourceValue), true, 0);
                }
                else
                {
                    var errorDescription = this.GetErrorDescription(item);

                    string message = "";
                    if (this.LaunchAction == Microsoft.Tools.WindowsInstallerXml.Bootstrapper.LaunchAction.Uninstall)
                        message = ViewModelBase.LocalizeString[this.CurrentLanguage]["PackageUninstalledWithError"];
                    else
                        message = ViewModelBase.LocalizeString[this.CurrentLanguage]["PackageInstalledWithError"];
                    // Help shows only for codes listed in ExitCode.AllExitCode; other codes get
                    // Hidden, which keeps the link's space. The message gets the package name as
                    // {0} and the status code text as {1}. For example, status 5 with 5 not in the
                    // list gives a Hidden link and an item marked false with code 5.
                    result.SetCheckListItem(ExitCode.AllExitCode.Contains(item.StatusCode) ?
                        Visibility.Visible : Visibility.Hidden, String.Format(message, resourceValue,
                        errorDescription), false, item.StatusCode);
                }
            }
            return result;
        }

        private string GetErrorDescription(PackageInstallStatus item)
        {
            // The description is only the status code in decimal text; for example, 5 becomes "5".
            return item.StatusCode.ToString();
        }


        public string OperationComplete
        {
            get
            {
                if (this.LaunchAction == Microsoft.Tools.WindowsInstallerXml.Bootstrapper.LaunchAction.Uninstall)
                {
                    return this.CurrentCultureLocalizedString["UninstallationComplete"];
                }
                return this.CurrentCultureLocalizedString["InstallationComplete"];
            }
        }
        #endregion
    }
}
