// The interface that the test client's plug-ins implement; the host passes each message by reference.
using System.Collections;

namespace ISOAPSonarPlugin
{
    public interface ISOAPSonarPluginInterface
    {
        bool EvaluateItem(ref string Request, ref string RequestHeader, ref string Response, ref string ResponseHeader,
                          ref Hashtable Variables, ref ArrayList Attachments, ref string MatchString, ref string MatchContext,
                          ref string MatchExpression, ref string MatchCriteria);
        bool RunCustomRequestTask(ref string Request, ref string RequestHeaders, ref Hashtable Variables);
        bool RunCustomResponseTask(ref string Response, ref string ResponseHeaders, ref Hashtable Variables);
    }
}
