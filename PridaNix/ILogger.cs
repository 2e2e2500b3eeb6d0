/*
 * Declares a sink that records text at a bootstrapper log level.
 */
using Microsoft.Tools.WindowsInstallerXml.Bootstrapper;

namespace PridaNix
{
    public interface ILogger
    {
        void Log(LogLevel logLevel, string text);
    }
}
