using System;

namespace RENNOTIA.Framework.Exceptions
{
    using RENNOTIA.Framework.Messages;

    /// <summary>An error the user is told about: the message's text, filled with the arguments.</summary>
    public class SgException : Exception
    {
        public SgException(SgMessage message, params object[] args) : base(string.Format(message.UITitle, args))
        {
            SgMessage = message;
        }
        public SgMessage SgMessage { get; private set; }
    }
}
