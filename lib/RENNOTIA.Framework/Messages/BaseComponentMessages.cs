/*
 * Base for a component's message catalogue, keyed by message key.
 */
using System.Collections.Generic;

namespace RENNOTIA.Framework.Messages
{
    /// <summary>A component's message catalogue: InitMessages registers each key with AddMessage.</summary>
    public abstract class BaseComponentMessages
    {
        protected Dictionary<string, SgMessage> messages = new Dictionary<string, SgMessage>();

        protected void AddMessage(string key, string name, string baseName)
        {
            // A repeated key replaces the earlier message instead of throwing.
            messages[key] = new SgMessage(name, baseName);
        }

        public abstract Dictionary<string, SgMessage> GetMessages();

        public abstract void InitMessages();
    }
}
