/*
 * Backs a setup step that offers upgrade or uninstall after an earlier installation and, when that
 * installation was a server, lists databases the user may select. The database list is queried
 * from the local SQL Server instance the first time DatabaseItems or SelectedDbName is read, then
 * cached with every entry checked. IsUpgrade and IsUninstall each notify the other and
 * DatabaseItemVisibility, so the view re-reads all three after either changes. The step only
 * reports navigation: FinishStepCommand raises NextStep and CancelSetupCommand raises PrevStep,
 * leaving the listener to act on the selections.
 */
using GalaSoft.MvvmLight.CommandWpf;
using PridaNix.Constant;
using PridaNix.Utillities;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Windows;
using System.Windows.Input;

namespace PridaNix.ViewModel
{
    class ChangeSetupViewModel : ViewModelBase
    {

        #region Events
        public event EventHandler NextStep;
        public event EventHandler PrevStep;
        #endregion


        #region Properties

        private ICommand _finishStepCommand;
        private ICommand _cancelSetupCommand;
        private bool _isUpgrade;
        private bool _isUninstall;
        private List<CheckListItem> _databaseItems;

        /// <summary>
        /// The previous type is fixed at construction and decides whether any database list exists,
        /// since DatabaseItems stays null for anything but Server.
        /// </summary>
        public ChangeSetupViewModel(InstallationType prevInstallationType)
        {
            this.PrevInstallationType = prevInstallationType;
        }


        public InstallationType PrevInstallationType { get; private set; }

        #endregion


        #region Command
        public ICommand FinishStepCommand
        {
            get
            {
                if (_finishStepCommand == null)
                    _finishStepCommand = new RelayCommand(NextCommand, CanExecuteNextCommand);
                return _finishStepCommand;
            }
        }

        public ICommand CancelSetupCommand
        {
            get
            {
                if (_cancelSetupCommand == null)
                    _cancelSetupCommand = new RelayCommand(CancelSetup, () => true);
                return _cancelSetupCommand;
            }
        }




        public List<CheckListItem> DatabaseItems
        {
            get
            {
                // For a non-server previous installation the list is never built and every read
                // returns null. For a server one the query runs once; an empty result still gives
                // an empty list, and that list is cached.
                if (_databaseItems == null && PrevInstallationType == InstallationType.Server)
                {
                    _databaseItems = new List<CheckListItem>();
                    foreach (var item in GetDatabaseList())
                    {
                        _databaseItems.Add(new CheckListItem()
                            {
                                IsChecked = true,
                                Text = item
                            });
                    }
                }
                return _databaseItems;
            }
        }

        public Visibility DatabaseItemVisibility
        {
            get
            {
                // Hidden rather than Collapsed, so the list keeps its layout space when it is not
                // shown.
                if (IsUpgrade && PrevInstallationType == InstallationType.Server)
                    return Visibility.Visible;
                return Visibility.Hidden;
            }
        }

        public bool IsUpgrade
        {
            get
            {
                return _isUpgrade;
            }
            set
            {
                // Raising IsUninstall as well lets a view bound to both flags refresh them
                // together; this setter does not itself change _isUninstall.
                _isUpgrade = value;
                this.OnPropertyChanged("IsUpgrade");
                this.OnPropertyChanged("IsUninstall");
                this.OnPropertyChanged("DatabaseItemVisibility");
            }
        }

        public bool IsUninstall
        {
            get
            {
                return _isUninstall;
            }
            set
            {
                _isUninstall = value;
                this.OnPropertyChanged("IsUninstall");
                this.OnPropertyChanged("IsUpgrade");
                this.OnPropertyChanged("DatabaseItemVisibility");
            }
        }

        public string[] SelectedDbName
        {
            get
            {
                // Reading this may trigger the database query. Client installs give null, while a
                // server list with no boxes checked gives an empty array, not null.
                if (DatabaseItems != null)
                    return DatabaseItems.Where(t => t.IsChecked).Select(t => t.Text).ToArray();
                return null;
            }
        }
        #endregion

        #region Methods



        private void NextCommand()
        {
            if (NextStep != null)
                NextStep(this, EventArgs.Empty);

        }

        private void CancelSetup()
        {
            if (PrevStep != null)
                PrevStep(this, EventArgs.Empty);
        }


        /// <summary>
        /// Always true, so this step never disables Finish.
        /// </summary>
        private bool CanExecuteNextCommand()
        {
            return true;
        }





        /// <summary>
        /// get list of database names from database server
        /// </summary>
        /// <returns></returns>
        private List<string> GetDatabaseList()
        {

            // Connects to the local named instance "nornevel" with Windows authentication and a
            // 15-second timeout.
            SqlConnection myConn = new SqlConnection("Data Source=.\\nornevel;Integrated Security=True;Connect Timeout=15;Encrypt=False;TrustServerCertificate=True;ApplicationIntent=ReadWrite;MultiSubnetFailover=False");
            var result = new List<string>();
            // The batch uses sp_msforeachdb, which puts each database name in place of ?, to
            // gather every database's database-level extended properties (class = 0) into temp
            // table #EP. It then returns only databases that carry a property named IsSgDb: the
            // WHERE on the outer-joined column drops databases without it, and LIKE with no
            // wildcards matches the name exactly. CAST to varchar with no length keeps at most 30
            // characters.
            var dataAdapter = new SqlDataAdapter(
                "CREATE TABLE #EP (DatabaseName varchar(255), PropertyName varchar(max), \r\n            PropertyValue varchar(max))\r\n            \r\n" +
                "EXEC sp_msforeachdb 'INSERT INTO #EP SELECT ''?'' AS DatabaseName, \r\n\t\t\t\t\t CAST(name AS varchar), CAST(Value AS varchar) \r\n\t\t\t\t\t FROM [?].sys.extended_properties WHERE class=0'\r\n        \r\n" +
                "SELECT db.Name, #EP.PropertyName, #EP.PropertyValue\r\nFROM sys.databases db\r\nLEFT OUTER JOIN #EP\r\n    ON db.name = #EP.DatabaseName        \r\nWHERE PropertyName LIKE 'IsSgDb'\r\n\r\nDROP TABLE #EP",
                myConn);

            DataTable table = new DataTable();
            try
            {
                // Any exception from connecting or running the batch is swallowed, so an
                // unreachable instance gives an empty list and the view shows no databases.
                dataAdapter.Fill(table);
            }
            catch
            {

            }
            foreach (DataRow item in table.Rows)
            {
                // Only the Name column is used; the property name and value columns are ignored.
                result.Add(item["Name"].ToString());
            }
            return result;
        }
        #endregion
    }
}
