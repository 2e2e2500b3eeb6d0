/*
 * Registers and serves the message raised when an account still referenced by accounting settings
 * is deleted. Messages are built once, on first access, into a static dictionary. Both GetMessages
 * and the static message property read that shared dictionary.
 */
using System.Collections.Generic;
using RENNOTIA.Framework.Messages;

namespace RENNOTIA.Accounting.General.Business
{
    public class BusinessMessages : BaseComponentMessages
    {
        #region Local componant specific messages
        /// <summary>
        /// This key indexes the cached dictionary, so it must be the same key that InitMessages
        /// registers.
        /// </summary>
        public const string AccountIsUsedInAccountingSettingsKey = "RENNOTIA.Accounting.General.Business.BusinessMessages.AccountIsUsedInAccountingSettings";
        #endregion

        #region Local Methods

        private static Dictionary<string, SgMessage> _localMessages;
        private static Dictionary<string, SgMessage> LocalMessages
        {
            get
            {
                // A fresh instance runs InitMessages once, and its filled dictionary is kept and
                // reused for every later call.
                if (_localMessages == null)
                {
                    var messages = new BusinessMessages();
                    messages.InitMessages();
                    _localMessages = messages.messages;
                }
                return _localMessages;
            }
        }

        public override Dictionary<string, SgMessage> GetMessages()
        {
            return LocalMessages;
        }

        public override void InitMessages()
        {
            AddMessage(AccountIsUsedInAccountingSettingsKey, "AccountIsUsedInAccountingSettings", "RENNOTIA.Accounting.General.Business.BusinessMessages");
        }

        #endregion

        #region Local Messages For Using

        public static SgMessage AccountIsUsedInAccountingSettings
        {
            // Indexing throws KeyNotFoundException if InitMessages did not register this key.
            get { return LocalMessages[AccountIsUsedInAccountingSettingsKey]; }
        }

        #endregion

    }
}
