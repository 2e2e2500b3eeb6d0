/*
 * Starts the setup tool: routes unhandled UI-thread exceptions to a log-and-message handler,
 * applies the language from the command line, and opens the main form only after the login dialog
 * returns OK.
 */
using System;
using System.Windows.Forms;
using System.Threading;

namespace DatabaseSetup
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main(params string[] args)
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);

            // Registered before any form is shown so failures during login are also caught.
            Application.ThreadException += new ThreadExceptionEventHandler(Application_ThreadException);

            UpdateInstallerHelper.SetLangauge(args);

            UpdateInstallerHelper.RegisterMessages();

            FrmLogin frmLogin = new FrmLogin(true);

            if (frmLogin.ShowDialog() == DialogResult.OK)
            {
                try
                {
                    SMO.ScriptEngine.ReconfigureMSDTC();
                    Application.Run(new FrmMain());

                }
                catch (Exception ex)
                {
                    // Sends startup failures through the same handler, which logs them and shows
                    // the message, then exits.
                    Application.OnThreadException(ex);
                    Application.Exit();
                }
            }
            else
            {
                Application.Exit();
            }

        }
        private static void Application_ThreadException(object sender, ThreadExceptionEventArgs e)
        {
            SMO.LogService.Log(e.Exception);
            SgMessageBox.Show(RENNOTIA.Framework.DatabaseSetupMessages.ErrorInApplication.UITitle+ "\r" + e.Exception.Message);
        }
    }
}
