using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;

namespace PridaNix
{
    /// <summary>
    /// ILogger over Burn's log: each line goes to the bundle's log file through the engine.
    /// </summary>
    public class Logger : ILogger
    {
        private readonly Engine _engine;

        public Logger(Engine engine)
        {
            _engine = engine;
        }

        public void Log(LogLevel logLevel, string text)
        {
            _engine.Log(logLevel, text);
        }
    }
}
