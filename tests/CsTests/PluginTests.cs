/*
 * Calls the sample SOAP plug-in through its interface, as a host would, passing every argument by
 * ref and reading the four match strings back out. The helpers build a new plug-in for each call,
 * build a variable table with or without an iteration number, and wrap EvaluateItem so that its
 * ref outputs come back as an array. The tests cover a matching evaluation, the exceptions for a
 * missing iteration or a response that is not an envelope, and the true or false answers of the
 * request and response tasks.
 */
using System;
using System.Collections;
using System.Xml;
using ISOAPSonarPlugin;
using Xunit;

namespace CsTests
{
    // The sample plug-in (004) as the test client calls it: through its interface, on SOAP envelopes.
    public class PluginTests
    {
        const string Req = "<soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\"><soap:Body><GetQuote><Symbol>MSFT</Symbol></GetQuote></soap:Body></soap:Envelope>";
        const string Resp = "<soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\"><soap:Body><GetQuoteResponse/></soap:Body></soap:Envelope>";

        static ISOAPSonarPluginInterface Plugin()
        {
            return new SSPluginSample();
        }

        static Hashtable Vars(bool withIteration)
        {
            Hashtable v = new Hashtable { { "$testname", "GetQuote" }, { "$wsdl", "q.wsdl" }, { "$service", "Q" }, { "$operation", "GetQuote" } };
            // When this entry is left out, the plug-in throws NullReferenceException, which the
            // second test expects.
            if (withIteration) v["$testiteration"] = 3;
            return v;
        }

        static bool Evaluate(string req, string resp, Hashtable vars, out string[] match)
        {
            string rq = req, rh = "", rs = resp, sh = "", m1 = "", m2 = "", m3 = "", m4 = "";
            ArrayList att = new ArrayList();
            // All ten arguments are ref, so locals are needed for each of them; the headers and
            // the attachment list start empty.
            bool ok = Plugin().EvaluateItem(ref rq, ref rh, ref rs, ref sh, ref vars, ref att, ref m1, ref m2, ref m3, ref m4);
            match = new[] { m1, m2, m3, m4 };
            return ok;
        }

        [Fact]
        public void EvaluateItemReturnsTheMatchValuesThroughItsRefParameters()
        {
            string[] match;
            Assert.True(Evaluate(Req, Resp, Vars(true), out match));
            Assert.Equal(new[] { "Matched Test String", "Match SOAP Body First Child", "Symbol=MSFT", "Within  Range" }, match);
        }

        [Fact]
        public void EvaluateItemThrowsOnAMissingIterationOrAMessageThatIsNoEnvelope()
        {
            string[] match;
            Assert.Throws<NullReferenceException>(() => Evaluate(Req, Resp, Vars(false), out match));
            Assert.ThrowsAny<XmlException>(() => Evaluate(Req, "<Quote/>", Vars(true), out match));
        }

        [Fact]
        public void RequestTaskAcceptsAnEnvelopeAndAnswersFalseOnAnythingElse()
        {
            Hashtable v = Vars(true);
            string r = Req, h = "";
            Assert.True(Plugin().RunCustomRequestTask(ref r, ref h, ref v));
            // A truncated opening tag is not well-formed XML, and the task answers false instead
            // of throwing.
            r = "<soap:Envelope";
            Assert.False(Plugin().RunCustomRequestTask(ref r, ref h, ref v));
        }

        [Fact]
        public void ResponseTaskAcceptsAnEnvelopeAndAnswersFalseOnAnythingElse()
        {
            Hashtable v = Vars(true);
            string r = Resp, h = "";
            Assert.True(Plugin().RunCustomResponseTask(ref r, ref h, ref v));
            r = "<Fault/>";
            Assert.False(Plugin().RunCustomResponseTask(ref r, ref h, ref v));
        }
    }
}
