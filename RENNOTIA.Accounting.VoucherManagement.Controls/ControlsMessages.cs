/*
 * Serves this component's message definitions through static properties that all read one lazily
 * built dictionary. The first read of any property, or of GetMessages, makes a temporary instance
 * and runs InitMessages on it. That instance's messages dictionary is then kept in a static field,
 * and every later lookup goes through it. No instance state is used after that.
 */
namespace RENNOTIA.Accounting.VoucherManagement.Controls
{
    using System.Collections.Generic;
    using RENNOTIA.Framework.Messages;

    public class ControlsMessages : BaseComponentMessages
    {
        #region Fields

        /// <summary>
        /// Null until LocalMessages first runs; after that it holds the one dictionary that all
        /// properties and instances share.
        /// </summary>
        static Dictionary<string, SgMessage> _localMessages;

        /// <summary>
        /// Each key is both passed to AddMessage and used by its property to index the cache, so a
        /// key and its AddMessage call must change together.
        /// </summary>
        public const string IssueVoucherHadProblemKey = "RENNOTIA.Accounting.VoucherManagement.Controls.ControlsMessages.IssueVoucherHadProblem";
		public const string IssuingAccountingVouhcersKey = "RENNOTIA.Accounting.VoucherManagement.Controls.ControlsMessages.IssuingAccountingVouhcers";
		public const string WouldYouLikeToIssueVoucherForAllDocumentsKey = "RENNOTIA.Accounting.VoucherManagement.Controls.ControlsMessages.WouldYouLikeToIssueVoucherForAllDocuments";
		public const string IssueVoucherForOpKey = "RENNOTIA.Accounting.VoucherManagement.Controls.ControlsMessages.IssueVoucherForOp";

        #endregion

        #region Static Properties

        static Dictionary<string, SgMessage> LocalMessages
        {
            get
            {
                // The null check means the dictionary is built once and returned as is from then
                // on.
                if (_localMessages == null)
                {
                    ControlsMessages componentMessages = new ControlsMessages();
                    componentMessages.InitMessages();
                    _localMessages = componentMessages.messages;
                }
                return _localMessages;
            }
        }

        #endregion

        #region Messages

        /// <summary>
        /// Dictionary indexing throws KeyNotFoundException if this key was never registered.
        /// </summary>
        public static SgMessage IssueVoucherHadProblem => LocalMessages[IssueVoucherHadProblemKey];
		
		public static SgMessage IssuingAccountingVouhcers => LocalMessages[IssuingAccountingVouhcersKey];
		
		public static SgMessage WouldYouLikeToIssueVoucherForAllDocuments => LocalMessages[WouldYouLikeToIssueVoucherForAllDocumentsKey];
		
		public static SgMessage IssueVoucherForOp => LocalMessages[IssueVoucherForOpKey];
		
        #endregion

        #region Public Methods

        /// <summary>
        /// This returns the shared static cache, not a dictionary owned by this instance.
        /// </summary>
        public override Dictionary<string, SgMessage> GetMessages()
        {
            return LocalMessages;
        }

        /// <summary>
        /// LocalMessages calls this on a new instance; every entry shares the class's full name as
        /// its third argument.
        /// </summary>
        public override void InitMessages()
        {
            AddMessage(IssueVoucherHadProblemKey, "IssueVoucherHadProblem", "RENNOTIA.Accounting.VoucherManagement.Controls.ControlsMessages");
			AddMessage(IssuingAccountingVouhcersKey, "IssuingAccountingVouhcers", "RENNOTIA.Accounting.VoucherManagement.Controls.ControlsMessages");
			AddMessage(WouldYouLikeToIssueVoucherForAllDocumentsKey, "WouldYouLikeToIssueVoucherForAllDocuments", "RENNOTIA.Accounting.VoucherManagement.Controls.ControlsMessages");
			AddMessage(IssueVoucherForOpKey, "IssueVoucherForOp", "RENNOTIA.Accounting.VoucherManagement.Controls.ControlsMessages");
		}

		#endregion
    }
}
