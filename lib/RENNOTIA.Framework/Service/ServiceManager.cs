using System.Windows.Forms;

namespace RENNOTIA.Framework.Service
{
    public interface IShellService
    {
        void ShowControlInMainArea(Control control);
    }

    /// <summary>The shell's services, set by the shell at start.</summary>
    public static class ServiceManager
    {
        public static IShellService ShellService { get; set; }
    }
}
