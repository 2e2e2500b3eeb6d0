/*
 * Stops accounts from being deleted while the configuration keys in SLAccountKeys still point at
 * them. For each key, the handler compares the stored account id with every account being deleted.
 * If the Analysis feature is licensed, a match throws and cancels the delete. Otherwise each
 * matching key is set to an empty string, the changes are saved, and the configuration is
 * refreshed.
 */
using System.Collections.Generic;
using RENNOTIA.Accounting.AccountManagement.Common;
using RENNOTIA.Framework.Business;
using RENNOTIA.Framework.Common;
using RENNOTIA.Framework.Exceptions;
using RENNOTIA.Framework.Service;
using RENNOTIA.Framework.Licensing;
using RENNOTIA.Framework.Eventing;
using RENNOTIA.Framework.Configuration;

namespace RENNOTIA.Accounting.General.Business
{
    public class AccountingGeneralService : BaseService, Common.IAccountingGeneralService
    {
        

        #region Fields

        /// <summary>
        /// These are the configuration keys whose values hold an account ID; adding a key here
        /// makes deletion check that setting too.
        /// </summary>
        public static string[] SLAccountKeys = new string[] { "AccountAnalysisSl" };

        #endregion

        #region Handlers
        
        //Before deleting
        public void BeforeDeleteingAccountHandler(object sender, EntityEventArgs<DsAccount> e)
        {
            bool isLicensed = LicenseService.IsFeatureActive(Features.Analysis);
            var configurationService = ServiceFactory.Create<IConfigurationService>();
            // Refreshes first so each value read below reflects the current stored configuration.
            ConfigurationService.RefreshConfiguration();
            Dictionary<string,string> configurations = new Dictionary<string,string>();

            foreach (string slKey in SLAccountKeys)
            {
                int? idForKey = (ConfigurationService.GetConfigurationValue(slKey)).AsInt();
                foreach (var account in e.Entity.Account)
                {
                    if (idForKey == account.ID)
                    {
                        // With the feature licensed the reference is kept and the whole delete is
                        // refused; without it the setting is cleared instead.
                        if (isLicensed)
                            throw new SgException(BusinessMessages.AccountIsUsedInAccountingSettings, account.Title);
                        else
                            configurations.Add(slKey, string.Empty);
                    }
                }
            }

            // Only the cleared keys are saved.
            configurationService.SaveConfigurations(configurations);
            // Refreshes again so later reads see the emptied values.
            ConfigurationService.RefreshConfiguration();
        }

        #endregion
    }
}
