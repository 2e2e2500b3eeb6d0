/*
 * Holds the localized message table for the database setup tool. Each entry has a
 * namespace-qualified key constant, a registration line in InitMessages, and a static getter that
 * reads it from one shared dictionary. The first read of any getter triggers LocalMessages, which
 * fills a temporary instance through InitMessages and caches its messages dictionary in a static
 * field, so later reads skip setup. GetMessages hands back that same shared dictionary to callers
 * that work through the base type.
 */
using System.Collections.Generic;
using RENNOTIA.Framework.Messages;
namespace RENNOTIA.Framework
{
    /// <summary>
    /// Overrides InitMessages to register its entries and GetMessages to return the static cache
    /// instead of per-instance state.
    /// </summary>
    public class DatabaseSetupMessages : BaseComponentMessages
    {
        #region Keys
        /// <summary>
        /// Each key is the class's full name plus the message name. Both InitMessages and the
        /// getter below use the same constant, so a key, its registration and its getter have to be
        /// added or removed together.
        /// </summary>
        public const string BackupVersionKey = "RENNOTIA.Framework.DatabaseSetupMessages.BackupVersion";
        public const string CreateCompanyKey = "RENNOTIA.Framework.DatabaseSetupMessages.CreateCompany";
        public const string OKKey = "RENNOTIA.Framework.DatabaseSetupMessages.OK";
        public const string InvalidPathKey = "RENNOTIA.Framework.DatabaseSetupMessages.InvalidPath";
        public const string DataExistsKey = "RENNOTIA.Framework.DatabaseSetupMessages.DataExists";
        public const string InvalidDataPathKey = "RENNOTIA.Framework.DatabaseSetupMessages.InvalidDataPath";
        public const string DeleteCompanyKey = "RENNOTIA.Framework.DatabaseSetupMessages.DeleteCompany";
        public const string DeleteCompaniesKey = "RENNOTIA.Framework.DatabaseSetupMessages.DeleteCompanies";
        public const string ConfirmDeleteCompanyKey = "RENNOTIA.Framework.DatabaseSetupMessages.ConfirmDeleteCompany";
        public const string EnterDatabaseNameKey = "RENNOTIA.Framework.DatabaseSetupMessages.EnterDatabaseName";
        public const string ChooseCompanyKey = "RENNOTIA.Framework.DatabaseSetupMessages.ChooseCompany";
        public const string EnterCompanyNameKey = "RENNOTIA.Framework.DatabaseSetupMessages.EnterCompanyName";
        public const string ChooseBackupFileKey = "RENNOTIA.Framework.DatabaseSetupMessages.ChooseBackupFile";
        public const string ChooseDatabaseFilesPathKey = "RENNOTIA.Framework.DatabaseSetupMessages.ChooseDatabaseFilesPath";
        public const string ErrorInOperationKey = "RENNOTIA.Framework.DatabaseSetupMessages.ErrorInOperation";
        public const string FileAlreadyExistsKey = "RENNOTIA.Framework.DatabaseSetupMessages.FileAlreadyExists";
        public const string UpdatingKey = "RENNOTIA.Framework.DatabaseSetupMessages.Updating";
        public const string UpdateSeletcedCompaniesKey = "RENNOTIA.Framework.DatabaseSetupMessages.UpdateSeletcedCompanies";
        public const string NoFilesFoundKey = "RENNOTIA.Framework.DatabaseSetupMessages.NoFilesFound";
        public const string ErrorFindingDatabaseUpdateKey = "RENNOTIA.Framework.DatabaseSetupMessages.ErrorFindingDatabaseUpdate";
        public const string InvalidPathOnServerKey = "RENNOTIA.Framework.DatabaseSetupMessages.InvalidPathOnServer";
        public const string ErrorCreatingFilesOnServer1Key = "RENNOTIA.Framework.DatabaseSetupMessages.ErrorCreatingFilesOnServer1";
        public const string ErrorCreatingFilesOnServer2Key = "RENNOTIA.Framework.DatabaseSetupMessages.ErrorCreatingFilesOnServer2";
        public const string DatabaseNameIsRepetetiveKey = "RENNOTIA.Framework.DatabaseSetupMessages.DatabaseNameIsRepetetive";
        public const string CompanyNameRuleKey = "RENNOTIA.Framework.DatabaseSetupMessages.CompanyNameRule";
        /// <summary>
        /// A new constant needs its own AddMessage line and getter, or reading it has no effect or
        /// throws.
        /// </summary>
        public const string ErrorInApplicationKey = "RENNOTIA.Framework.DatabaseSetupMessages.ErrorInApplication";
        #endregion //Keys

        #region Messages Accessories
        /// <summary>
        /// Stays null until the first read of LocalMessages, then holds the dictionary for the rest
        /// of the process.
        /// </summary>
        private static Dictionary<string, RENNOTIA.Framework.Messages.SgMessage> _localMessages = null;
        /// <summary>
        /// On first access this builds a fresh instance, runs InitMessages on it and keeps that
        /// instance's messages dictionary. Every later access returns the stored dictionary without
        /// rebuilding it.
        /// </summary>
        private static Dictionary<string, RENNOTIA.Framework.Messages.SgMessage> LocalMessages
        {
            get
            {
                if (_localMessages == null)
                {
                    // The static getter has no instance of its own, so it creates one only to run
                    // the registrations.
                    DatabaseSetupMessages messagesClass = new DatabaseSetupMessages();
                    messagesClass.InitMessages();
                    _localMessages = messagesClass.messages;
                }
                return _localMessages;
            }
        }

        /// <summary>
        /// Returns the static table no matter which instance is asked, so an instance whose own
        /// InitMessages never ran still reports the full set.
        /// </summary>
        public override Dictionary<string, SgMessage> GetMessages()
        {
            return DatabaseSetupMessages.LocalMessages;
        }
        #endregion //Messages Accessories

        #region Methods

        /// <summary>
        /// Makes 26 registrations, one for each key constant. Each call passes the key, a short
        /// name equal to the key's last dotted segment, and the shared name
        /// "DatabaseSetup.DatabaseSetupMessages". How the last two are resolved to text is left to
        /// AddMessage in the base class.
        /// </summary>
        public override void InitMessages()
        {
            // BackupVersion is the entry FrmBackup formats into the backup label, so its text must
            // keep six placeholders.
            base.AddMessage(BackupVersionKey, "BackupVersion", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(CreateCompanyKey, "CreateCompany", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(OKKey, "OK", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(InvalidPathKey, "InvalidPath", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(DataExistsKey, "DataExists", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(InvalidDataPathKey, "InvalidDataPath", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(DeleteCompanyKey, "DeleteCompany", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(DeleteCompaniesKey, "DeleteCompanies", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(ConfirmDeleteCompanyKey, "ConfirmDeleteCompany", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(EnterDatabaseNameKey, "EnterDatabaseName", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(ChooseCompanyKey, "ChooseCompany", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(EnterCompanyNameKey, "EnterCompanyName", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(ChooseBackupFileKey, "ChooseBackupFile", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(ChooseDatabaseFilesPathKey, "ChooseDatabaseFilesPath", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(ErrorInOperationKey, "ErrorInOperation", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(FileAlreadyExistsKey, "FileAlreadyExists", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(UpdatingKey, "Updating", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(UpdateSeletcedCompaniesKey, "UpdateSeletcedCompanies", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(NoFilesFoundKey, "NoFilesFound", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(ErrorFindingDatabaseUpdateKey, "ErrorFindingDatabaseUpdate", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(InvalidPathOnServerKey, "InvalidPathOnServer", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(ErrorCreatingFilesOnServer1Key, "ErrorCreatingFilesOnServer1", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(ErrorCreatingFilesOnServer2Key, "ErrorCreatingFilesOnServer2", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(DatabaseNameIsRepetetiveKey, "DatabaseNameIsRepetetive", "DatabaseSetup.DatabaseSetupMessages");
            base.AddMessage(CompanyNameRuleKey, "CompanyNameRule", "DatabaseSetup.DatabaseSetupMessages");
            // After this last call, the instance's messages dictionary holds what LocalMessages
            // caches.
            base.AddMessage(ErrorInApplicationKey, "ErrorInApplication", "DatabaseSetup.DatabaseSetupMessages");
        }

        #endregion //Methods
        #region Properties

        /// <summary>
        /// FrmBackup passes UITitle from this message to string.Format with the year, month, day,
        /// hour, minute and a Persian or English title, in that order.
        /// </summary>
        public static RENNOTIA.Framework.Messages.SgMessage BackupVersion
        {
            get { return LocalMessages[DatabaseSetupMessages.BackupVersionKey]; }
        }
        /// <summary>
        /// Like every getter here, the first read builds the whole table, not just this entry.
        /// </summary>
        public static RENNOTIA.Framework.Messages.SgMessage CreateCompany
        {
            get { return LocalMessages[DatabaseSetupMessages.CreateCompanyKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage OK
        {
            get { return LocalMessages[DatabaseSetupMessages.OKKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage InvalidPath
        {
            get { return LocalMessages[DatabaseSetupMessages.InvalidPathKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage DataExists
        {
            get { return LocalMessages[DatabaseSetupMessages.DataExistsKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage InvalidDataPath
        {
            get { return LocalMessages[DatabaseSetupMessages.InvalidDataPathKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage DeleteCompany
        {
            get { return LocalMessages[DatabaseSetupMessages.DeleteCompanyKey]; }
        }
        /// <summary>
        /// This plural entry has its own key, separate from DeleteCompany, and reading one never
        /// returns the other.
        /// </summary>
        public static RENNOTIA.Framework.Messages.SgMessage DeleteCompanies
        {
            get { return LocalMessages[DatabaseSetupMessages.DeleteCompaniesKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage ConfirmDeleteCompany
        {
            get { return LocalMessages[DatabaseSetupMessages.ConfirmDeleteCompanyKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage EnterDatabaseName
        {
            get { return LocalMessages[DatabaseSetupMessages.EnterDatabaseNameKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage ChooseCompany
        {
            get { return LocalMessages[DatabaseSetupMessages.ChooseCompanyKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage EnterCompanyName
        {
            get { return LocalMessages[DatabaseSetupMessages.EnterCompanyNameKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage ChooseBackupFile
        {
            get { return LocalMessages[DatabaseSetupMessages.ChooseBackupFileKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage ChooseDatabaseFilesPath
        {
            get { return LocalMessages[DatabaseSetupMessages.ChooseDatabaseFilesPathKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage ErrorInOperation
        {
            get { return LocalMessages[DatabaseSetupMessages.ErrorInOperationKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage FileAlreadyExists
        {
            get { return LocalMessages[DatabaseSetupMessages.FileAlreadyExistsKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage Updating
        {
            get { return LocalMessages[DatabaseSetupMessages.UpdatingKey]; }
        }
        /// <summary>
        /// The getter name, key constant, key string and short name all share one spelling, so a
        /// lookup only matches if they stay identical.
        /// </summary>
        public static RENNOTIA.Framework.Messages.SgMessage UpdateSeletcedCompanies
        {
            get { return LocalMessages[DatabaseSetupMessages.UpdateSeletcedCompaniesKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage NoFilesFound
        {
            get { return LocalMessages[DatabaseSetupMessages.NoFilesFoundKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage ErrorFindingDatabaseUpdate
        {
            get { return LocalMessages[DatabaseSetupMessages.ErrorFindingDatabaseUpdateKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage InvalidPathOnServer
        {
            get { return LocalMessages[DatabaseSetupMessages.InvalidPathOnServerKey]; }
        }
        /// <summary>
        /// ErrorCreatingFilesOnServer1 and ErrorCreatingFilesOnServer2 are two separate entries
        /// with separate keys and short names.
        /// </summary>
        public static RENNOTIA.Framework.Messages.SgMessage ErrorCreatingFilesOnServer1
        {
            get { return LocalMessages[DatabaseSetupMessages.ErrorCreatingFilesOnServer1Key]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage ErrorCreatingFilesOnServer2
        {
            get { return LocalMessages[DatabaseSetupMessages.ErrorCreatingFilesOnServer2Key]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage DatabaseNameIsRepetetive
        {
            get { return LocalMessages[DatabaseSetupMessages.DatabaseNameIsRepetetiveKey]; }
        }
        public static RENNOTIA.Framework.Messages.SgMessage CompanyNameRule
        {
            get { return LocalMessages[DatabaseSetupMessages.CompanyNameRuleKey]; }
        }
        /// <summary>
        /// Last of the 26 getters. Like the rest, it uses the Dictionary indexer, which throws
        /// KeyNotFoundException if its AddMessage line is removed.
        /// </summary>
        public static RENNOTIA.Framework.Messages.SgMessage ErrorInApplication
        {
            get { return LocalMessages[DatabaseSetupMessages.ErrorInApplicationKey]; }
        }

        #endregion //Properties

    }
}
