// The Burn entry point: the managed bootstrapper application that the engine loads (BootstrapperCore.config names this assembly).
using System.Windows.Interop;
using System.Windows.Threading;
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;
using PridaNix.View;

namespace PridaNix
{
    public class ManagedUx : BootstrapperApplication
    {
        static ManagedUx _current;
        Dispatcher _dispatcher;
        Model _model;

        /// <summary>
        /// Detects the install state, shows the main window over the model and runs its loop; the
        /// engine quits with the model's exit code when the UI closes.
        /// </summary>
        protected override void Run()
        {
            _current = this;
            _dispatcher = Dispatcher.CurrentDispatcher;
            _model = new Model(this, new Logger(Engine));
            _model.Detect();

            var mainWindow = new MainWindow();
            _model.WindowHandle = new WindowInteropHelper(mainWindow).EnsureHandle();
            mainWindow.DataContext = new MainViewModel(_model);
            mainWindow.Closed += (s, e) => _dispatcher.InvokeShutdown();
            mainWindow.Show();
            Dispatcher.Run();

            Engine.Quit(_model.ExitCode);
        }

        public static void Close()
        {
            _current._dispatcher.InvokeShutdown();
        }
    }
}
