/*
 * Drives Burn's engine for the installer UI and turns its callbacks into this model's state and
 * events. The constructor subscribes to the engine's events. Detect starts detection and blocks
 * until DetectComplete; then Install, Upgrade or Uninstall write the wizard's values into engine
 * variables and call Plan. A successful plan goes straight on to Apply. Both a failed plan and a
 * finished apply end in Ba_ApplyComplete, which sets ExitCode and NeedRestart and raises
 * SetupFinished.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;
using PridaNix.Constant;
using PridaNix.Helper;
using PridaNix.Utillities;

namespace PridaNix
{
    /// <summary>
    /// IModel over Burn's engine: the detected install state, plan and apply of the bundle's
    /// packages with the wizard's values in engine variables, and the engine's events.
    /// </summary>
    public class Model : IModel
    {
        /// <summary>Engine variable that carries the databases to upgrade, separated by ';'.</summary>
        public const string UPGRADE_DB_NAMES = "UpgradeDbNames";
        /// <summary>
        /// These three package ids count as SQL Express both when detecting an instance and when
        /// planning a client install.
        /// </summary>
        private static readonly string[] SqlExpressPackages = { PackageList.SQLEXPR_X86_INSTALL, PackageList.SQLEXPR_X64_INSTALL, PackageList.SQLEXPR_x64_Install_Win7 };

        private readonly BootstrapperApplication _ba;
        private readonly ILogger _logger;
        private readonly ManualResetEvent _detectCompleted = new ManualResetEvent(false);
        /// <summary>
        /// Set in Plan before the engine starts planning, because Ba_PlanPackageBegin reads it
        /// together with _installationType.
        /// </summary>
        private LaunchAction _plannedAction;
        private InstallationType _installationType;
        /// <summary>
        /// Recorded at DetectBegin; Upgrade uses it to choose Repair over Install.
        /// </summary>
        private bool _bundleInstalled;

        public event EventHandler<ProgressEventArgs> ProgressChanged;
        public event EventHandler<ExecutePackageBeginEventArgs> PackageChanged;
        public event EventHandler<ApplyCompleteEventArgs> SetupFinished;

        public Model(BootstrapperApplication ba, ILogger logger)
        {
            _ba = ba;
            _logger = logger;
            IsNewInstall = true;
            PackageInstallStatus = new List<PackageInstallStatus>();

            // IsNewInstall starts true and turns false when detection finds this bundle installed,
            // or finds a related bundle that this one major-upgrades.
            ba.DetectBegin += (s, e) => { _bundleInstalled = e.Installed; if (e.Installed) IsNewInstall = false; };
            ba.DetectRelatedBundle += (s, e) => { if (e.Operation == RelatedOperation.MajorUpgrade) IsNewInstall = false; };
            // The flag is set once any listed SQL Express package is detected as present, and
            // nothing here resets it.
            ba.DetectPackageComplete += (s, e) => { if (SqlExpressPackages.Contains(e.PackageId) && e.State == PackageState.Present) HasSqlInstanceFound = true; };
            ba.DetectComplete += (s, e) => _detectCompleted.Set();
            ba.PlanPackageBegin += Ba_PlanPackageBegin;
            ba.PlanComplete += Ba_PlanComplete;
            ba.ExecutePackageBegin += (s, e) => { if (PackageChanged != null) PackageChanged(this, e); };
            // One status per executed package, in execution order; Plan clears the list, so it
            // holds only the latest run.
            ba.ExecutePackageComplete += (s, e) => PackageInstallStatus.Add(new PackageInstallStatus { PackageId = e.PackageId, StatusCode = e.Status });
            ba.Progress += (s, e) => { if (ProgressChanged != null) ProgressChanged(this, e); };
            ba.ApplyComplete += Ba_ApplyComplete;
            // A restart chosen on the summary page is carried out when the engine shuts down.
            ba.Shutdown += (s, e) => { if (NeedRestart) e.Result = Result.Restart; };
        }

        /// <summary>Window handle that Apply hands to the engine.</summary>
        public IntPtr WindowHandle { get; set; }

        public bool IsNewInstall { get; private set; }
        public bool NeedRestart { get; set; }
        public bool IsResumeAfterReboot { get { return _ba.Command.Resume == ResumeType.Reboot; } }
        public bool HasDefaultSAPassword { get; set; }
        public bool HasSqlInstanceFound { get; set; }
        public int ExitCode { get; set; }
        public List<PackageInstallStatus> PackageInstallStatus { get; set; }

        public InstallationType PrevInstallationType
        {
            get
            {
                InstallationType installationType;
                var variables = _ba.Engine.StringVariables;
                // A missing variable, or a value Enum.TryParse cannot read, gives None; for
                // example, Client parses to Client.
                if (variables.Contains(EngineVariable.INSTALLATION_TYPE) && Enum.TryParse(variables[EngineVariable.INSTALLATION_TYPE], out installationType))
                    return installationType;
                return InstallationType.None;
            }
        }

        /// <summary>
        /// Runs Burn's detect and waits for it, then checks the found SQL instance for the default
        /// sa password.
        /// </summary>
        public void Detect()
        {
            _ba.Engine.Detect();
            _detectCompleted.WaitOne();
            // The sa check runs only when an instance was found; otherwise HasDefaultSAPassword
            // keeps its current value.
            if (HasSqlInstanceFound)
                HasDefaultSAPassword = DatabaseHelper.CanConnectToLocalNornevelInstance(EngineVariable.DEFAULT_SA_PASSWORD) == SqlError.Success;
            _logger.Log(LogLevel.Standard, "PridaNix: new install = " + IsNewInstall + ", SQL instance found = " + HasSqlInstanceFound);
        }

        public void Install(string installationPath, InstallationType installationType, string sqlDataPath, string company, string saPassword)
        {
            var variables = _ba.Engine.StringVariables;
            // The values go into engine string variables, where the parameterless Install later
            // reads INSTALLATION_TYPE back through PrevInstallationType.
            variables[EngineVariable.INSTALLATION_LOCATION] = installationPath;
            variables[EngineVariable.INSTALLATION_TYPE] = installationType.ToString();
            variables[EngineVariable.SQL_DATA_PATH] = sqlDataPath;
            variables[EngineVariable.COMPANY_NAME] = company;
            variables[EngineVariable.SA_PASSWORD] = saPassword;
            _installationType = installationType;
            Plan(LaunchAction.Install);
        }

        /// <summary>Install with the values the engine kept from the run before the reboot.</summary>
        public void Install()
        {
            _installationType = PrevInstallationType;
            Plan(LaunchAction.Install);
        }

        public void Uninstall()
        {
            Plan(LaunchAction.Uninstall);
        }

        /// <summary>The installed bundle runs its packages again (Install leaves present ones alone); a newer bundle installs.</summary>
        public void Upgrade(params string[] dbNames)
        {
            // Names are joined with ';', so A and B give A;B, and a null array stores an empty
            // string.
            _ba.Engine.StringVariables[UPGRADE_DB_NAMES] = string.Join(";", dbNames ?? new string[0]);
            _installationType = PrevInstallationType;
            Plan(_bundleInstalled ? LaunchAction.Repair : LaunchAction.Install);
        }

        private void Plan(LaunchAction action)
        {
            _plannedAction = action;
            PackageInstallStatus.Clear();
            _logger.Log(LogLevel.Standard, "PridaNix: planning " + action + " (" + _installationType + ")");
            _ba.Engine.Plan(action);
        }

        /// <summary>A client install needs no SQL Server instance, so SQL Express is left out.</summary>
        private void Ba_PlanPackageBegin(object sender, PlanPackageBeginEventArgs e)
        {
            // This applies only to install-type actions. On Uninstall, SQL Express keeps the state
            // the engine planned, while a client install or upgrade requests None, so the engine
            // takes no action on it.
            if (_plannedAction != LaunchAction.Uninstall && _installationType == InstallationType.Client && SqlExpressPackages.Contains(e.PackageId))
                e.State = RequestState.None;
        }

        private void Ba_PlanComplete(object sender, PlanCompleteEventArgs e)
        {
            // A negative HRESULT means planning failed. It then takes the same path as a finished
            // apply, so the UI still gets SetupFinished and ExitCode holds the error.
            if (e.Status >= 0)
                _ba.Engine.Apply(WindowHandle);
            else
                Ba_ApplyComplete(sender, new ApplyCompleteEventArgs(e.Status, ApplyRestart.None));
        }

        private void Ba_ApplyComplete(object sender, ApplyCompleteEventArgs e)
        {
            _logger.Log(LogLevel.Standard, "PridaNix: apply complete, status " + e.Status + ", restart " + e.Restart);
            ExitCode = e.Status;
            // Only RestartRequired sets the flag, and the Shutdown handler then asks the engine to
            // restart.
            NeedRestart = e.Restart == ApplyRestart.RestartRequired;
            if (SetupFinished != null)
                SetupFinished(this, e);
        }
    }
}
