/*
 * Describes the installer model that a UI drives. It can install with an explicit path,
 * installation type, SQL data path, company and sa password, or install with no arguments. It can
 * also uninstall, or upgrade given database names. It raises events for progress, for each package
 * that starts executing and for completion. It exposes flags for restart, resume after reboot, the
 * sa password and the SQL instance, plus the exit code and per-package statuses.
 */
using System;
using System.Collections.Generic;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;
using PridaNix.Constant;
using PridaNix.Utillities;

namespace PridaNix
{
    public interface IModel
    {
        void Install(string installationPath, InstallationType installationType, string sqlDataPath, string company,
                     string saPassword);
        void Install();
        void Uninstall();
        void Upgrade(params string[] dbNames);
        bool IsNewInstall { get; }
        event EventHandler<ProgressEventArgs> ProgressChanged;
        event EventHandler<ExecutePackageBeginEventArgs> PackageChanged;
        event EventHandler<ApplyCompleteEventArgs> SetupFinished;
        bool NeedRestart { get; set; }
        bool IsResumeAfterReboot { get; }
        bool HasDefaultSAPassword { get; set; }
        bool HasSqlInstanceFound { get; set; }
        InstallationType PrevInstallationType { get; }
        int ExitCode { get; set; }
        List<PackageInstallStatus> PackageInstallStatus { get;set; }
    }
}
