/*
 * Exercises the installer's view models, localisation table, bootstrapper model and process helper
 * directly, checking the events and command states that the page host depends on. Raised counts
 * how many times an event fires during one action. InstallationPage builds the installation-type
 * page without running its constructor. The language is shared static state in LocalizeHelper, so
 * the test that changes it restores the first language in finally. The upgrade test wires a
 * BootstrapperApplication to a remoting proxy that records every Plan call.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.Serialization;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;
using PridaNix.Constant;
using PridaNix.Helper;
using PridaNix.Utillities;
using PridaNix.ViewModel;
using Xunit;

namespace CsTests
{
    // The installer UI's (022) logic that loads without WPF under mono, driven as MainViewModel drives
    // it. MainViewModel and the progress page need PresentationFramework and are not loaded here.
    public class PridaNixTests
    {
        /// <summary>
        /// Subscribes a counting handler through the given delegate, runs the action, and returns
        /// the count. For example, a command that raises NextStep once gives 1.
        /// </summary>
        static int Raised(Action<EventHandler> subscribe, Action act)
        {
            int n = 0;
            subscribe((s, e) => n++);
            act();
            return n;
        }

        // Its constructor reads Windows' system folder, which mono leaves empty, and starts the
        // first connection test; this sets what the constructor would, without the test.
        static InstallationTypeViewModel InstallationPage()
        {
            // GetUninitializedObject skips every constructor and field initializer, so only the
            // properties set below hold values and the rest keep their type defaults.
            var vm = (InstallationTypeViewModel)FormatterServices.GetUninitializedObject(typeof(InstallationTypeViewModel));
            vm.NornevelInstallationLocation = Path.GetTempPath();
            vm.DataInstallationLocation = "/data/Nornevel/";
            vm.IsServerInstallation = true;
            vm.IsSAPasswordCorrect = true;
            vm.CompanyName = "";
            return vm;
        }

        [Fact]
        public void LocalizedStrings_HoldEveryKeyTheCodeAsksFor_InEveryLanguage()
        {
            var keys = new List<string> { "CantEmpty", "btnFinish", "btnRestart", "Installting", "Unistalling",
                "PackageInstalledSuccessfully", "PackageUninstalledSuccessfully", "PackageInstalledWithError",
                "PackageUninstalledWithError", "InstallationComplete", "UninstallationComplete", "lblCompanyName" };
            // Every public static field of PackageList is also taken as a key, so a new package
            // constant must have a translation in both languages.
            keys.AddRange(typeof(PackageList).GetFields(BindingFlags.Public | BindingFlags.Static).Select(f => (string)f.GetValue(null)));

            // Exactly two languages are expected, and the first key of the dictionary is the
            // default current language.
            Assert.Equal(2, LocalizeHelper.LocalizedString.Count);
            Assert.Same(LocalizeHelper.LocalizedString.Keys.First(), LocalizeHelper.CurrentLanguage);
            foreach (var language in LocalizeHelper.LocalizedString)
                Assert.Empty(keys.Where(k => !language.Value.ContainsKey(k)));
        }

        [Fact]
        public void Language_ChosenOnOnePage_ChangesTheTextsOfEveryPage()
        {
            var welcome = new WelcomeViewModel();
            var summary = new SetupSummaryViewModel();
            var first = LocalizeHelper.CurrentLanguage;
            try
            {
                var english = welcome.Languages.Single(l => l.CultureName == "en-US");
                var changed = new List<string>();
                welcome.PropertyChanged += (s, e) => changed.Add(e.PropertyName);
                // Choosing a language on one page must fire FLowDirectionChanged exactly once and
                // raise PropertyChanged for the localized string table. The summary page then
                // reads English text without being told about the change.
                Assert.Equal(1, Raised(h => welcome.FLowDirectionChanged += h, () => welcome.CurrentLanguage = english));
                Assert.Contains("CurrentCultureLocalizedString", changed);
                Assert.Equal("Finish", summary.FinishButtonText);
                Assert.False(summary.CurrentLanguage.IsRightToLeft);
            }
            finally
            {
                LocalizeHelper.CurrentLanguage = first;
            }
        }

        [Fact]
        public void Welcome_GoesOnOnlyOnceTheLicenceIsAccepted()
        {
            var vm = new WelcomeViewModel();
            Assert.Contains("LICENCE", vm.LicenseAgrement);
            // WPF re-checks CanExecute of bound buttons (through CommandManager) only with CommandWpf's RelayCommand.
            Assert.IsType<GalaSoft.MvvmLight.CommandWpf.RelayCommand>(vm.FinishStepCommand);
            Assert.False(vm.FinishStepCommand.CanExecute(null));
            vm.IsAcceptLicenseAgreement = true;
            Assert.True(vm.FinishStepCommand.CanExecute(null));
            // Cancel on this first page raises PrevStep, not CancelStep.
            Assert.Equal(1, Raised(h => vm.NextStep += h, () => vm.FinishStepCommand.Execute(null)));
            Assert.Equal(1, Raised(h => vm.PrevStep += h, () => vm.CancelStepCommand.Execute(null)));
        }

        [Fact]
        public void InstallationType_GivesTheFiveValuesThatInstallTakes()
        {
            var vm = InstallationPage();
            vm.CompanyName = "Acme";
            Assert.Equal(InstallationType.Server, vm.InstallationType);
            Assert.Equal("/data/Nornevel/", vm.DataInstallationLocation);
            Assert.Equal(Path.GetTempPath(), vm.NornevelInstallationLocation);
            Assert.Equal("Acme", vm.CompanyName);

            // A client install has no data folder, but the folder comes back with the server choice.
            vm.IsServerInstallation = false;
            vm.IsClientInstallation = true;
            Assert.Equal(InstallationType.Client, vm.InstallationType);
            // Switching to client makes the data location read as empty, while the server path set
            // earlier is kept and read back once the server choice returns.
            Assert.Equal("", vm.DataInstallationLocation);
            vm.IsClientInstallation = false;
            vm.IsServerInstallation = true;
            Assert.Equal("/data/Nornevel/", vm.DataInstallationLocation);

            // Install, back and cancel each raise their own event exactly once: NextStep, PrevStep
            // and CancelStep.
            Assert.Equal(1, Raised(h => vm.NextStep += h, () => vm.FinishStepCommand.Execute(null)));
            Assert.Equal(1, Raised(h => vm.PrevStep += h, () => vm.PrevStepCommand.Execute(null)));
            Assert.Equal(1, Raised(h => vm.CancelStep += h, () => vm.CancelStepCommand.Execute(null)));
        }

        [Fact]
        public void InstallationType_InstallIsAllowedOnlyWhenTheRulesHold()
        {
            var vm = InstallationPage();
            var install = vm.FinishStepCommand;
            Assert.IsType<GalaSoft.MvvmLight.CommandWpf.RelayCommand>(install);
            Assert.False(install.CanExecute(null));              // server without a company name
            vm.CompanyName = "Acme";
            Assert.True(install.CanExecute(null));               // no SQL instance found: the bundle installs one
            vm.HasSqlInstanceFound = true;
            Assert.False(install.CanExecute(null));              // found but not reachable
            vm.CanConnectToDB = true;
            Assert.True(install.CanExecute(null));
            vm.IsSAPasswordCorrect = false;
            Assert.False(install.CanExecute(null));              // sa password rejected

            vm.CompanyName = "";
            vm.IsServerInstallation = false;
            vm.IsClientInstallation = true;
            vm.CanConnectToDB = false;
            Assert.True(install.CanExecute(null));               // a client needs neither

            // The required file size is a static settable value. Raising it to long.MaxValue makes
            // any drive too small, and the saved size is restored in finally so that later tests
            // see the real requirement.
            long size = FileSize.NORNEVEL_FILE_SIZE;
            try
            {
                FileSize.NORNEVEL_FILE_SIZE = long.MaxValue;
                Assert.True(vm.IsLowSpaceForNornevelInstallation);
                Assert.False(install.CanExecute(null));          // not enough space on the program folder's drive
            }
            finally
            {
                FileSize.NORNEVEL_FILE_SIZE = size;
            }
        }

        [Fact]
        public void ChangeSetup_RaisesNextForUpgradeOrUninstall_AndListsDatabasesOnlyForAServer()
        {
            // A client page runs no database query, so its list and its selection stay null.
            var client = new ChangeSetupViewModel(InstallationType.Client);
            client.IsUninstall = true;
            Assert.IsType<GalaSoft.MvvmLight.CommandWpf.RelayCommand>(client.FinishStepCommand);
            Assert.Equal(1, Raised(h => client.NextStep += h, () => client.FinishStepCommand.Execute(null)));
            Assert.Equal(1, Raised(h => client.PrevStep += h, () => client.CancelSetupCommand.Execute(null)));
            Assert.Null(client.DatabaseItems);
            Assert.Null(client.SelectedDbName);

            // No SQL Server here: the list query fails after its timeout and leaves an empty list.
            var server = new ChangeSetupViewModel(InstallationType.Server);
            server.IsUpgrade = true;
            // SelectedDbName is empty rather than null here, which separates the failed server
            // query from the client case above.
            Assert.Empty(server.SelectedDbName);
        }

        [Fact]
        public void Summary_OffersRestartWhenNeeded_AndNamesTheFinishedOperation()
        {
            var vm = new SetupSummaryViewModel();
            var texts = LocalizeHelper.CurrentCulturLocalizedString;
            // The button and heading texts come from the current language's table, so comparing
            // against that table keeps the test independent of which language is active.
            Assert.Equal(texts["btnFinish"], vm.FinishButtonText);
            vm.RestartRequired = true;
            Assert.Equal(texts["btnRestart"], vm.FinishButtonText);
            vm.LaunchAction = LaunchAction.Install;
            Assert.Equal(texts["InstallationComplete"], vm.OperationComplete);
            vm.LaunchAction = LaunchAction.Uninstall;
            Assert.Equal(texts["UninstallationComplete"], vm.OperationComplete);
            Assert.Equal(1, Raised(h => vm.NextStep += h, () => vm.FinishStepCommand.Execute(null)));
            Assert.Equal(1, Raised(h => vm.CancelStep += h, () => vm.CancelStepCommand.Execute(null)));
        }

        // Burn's engine as BootstrapperCore calls it: it records the planned actions and holds no variable.
        class EngineStandIn : RealProxy
        {
            /// <summary>
            /// The first argument of each Plan call, the requested launch action, is collected in
            /// call order so that the test can require exactly one.
            /// </summary>
            public readonly List<object> Plans = new List<object>();
            public EngineStandIn() : base(typeof(IBootstrapperEngine)) { }
            /// <summary>
            /// Every call on the engine interface arrives here as a message. Calls that return int
            /// answer with the fixed value in notFound, and all others answer null. The arguments
            /// are echoed back so that ref and out values stay as they were passed.
            /// </summary>
            public override IMessage Invoke(IMessage msg)
            {
                var call = (IMethodCallMessage)msg;
                if (call.MethodName == "Plan") Plans.Add(call.Args[0]);
                var notFound = ((MethodInfo)call.MethodBase).ReturnType == typeof(int) ? (object)unchecked((int)0x80070490) : null;
                return new ReturnMessage(notFound, call.Args, call.ArgCount, call.LogicalCallContext, call);
            }
        }
        class Bundle : BootstrapperApplication { protected override void Run() { } }

        [Fact]
        public void Upgrade_RunsTheInstalledBundlesPackagesAgain_AndANewerBundleInstalls()
        {
            // The same steps run twice: with an installed bundle detected, the upgrade must plan
            // Repair, and without one it must plan Install.
            foreach (var installed in new[] { true, false })
            {
                var engine = new EngineStandIn();
                var ba = new Bundle();
                // Engine's constructor is non-public, so it is built by reflection around the
                // transparent proxy, and the Engine property is set by reflection as well.
                typeof(BootstrapperApplication).GetProperty("Engine").SetValue(ba, Activator.CreateInstance(typeof(Engine),
                    BindingFlags.NonPublic | BindingFlags.Instance, null, new[] { engine.GetTransparentProxy() }, null));
                var model = new PridaNix.Model(ba, new PridaNix.Logger(ba.Engine));
                ((IBootstrapperApplication)ba).OnDetectBegin(installed, 1);
                model.Upgrade("db1");
                Assert.Equal(installed ? LaunchAction.Repair : LaunchAction.Install, engine.Plans.Single());
            }
        }

        [Fact]
        public void CommandHelper_ReturnsTheProgramsExitCode_OrMinusOneWhenItCannotStart()
        {
            // The shell exits with 3, and that code comes back unchanged. A path that cannot be
            // started gives -1 instead of an exception.
            Assert.Equal(3, CommandHelper.RunApplication("/bin/sh", "-c \"echo out; exit 3\""));
            Assert.Equal(-1, CommandHelper.RunApplication("/nonexistent/setup.exe", ""));
        }
    }
}
