/*
 * Implements the host's plugin interface with three hooks that receive test data by reference. The
 * request and response hooks print every variable to the console and parse the message as a SOAP
 * envelope, returning false if anything throws. The evaluation hook also parses both messages and
 * reads test details from the variables. It then writes fixed match values back to the caller.
 */
using System;
using System.Collections;
using ISOAPSonarPlugin;
using Microsoft.Web.Services2;
using Microsoft.Web.Services2.Messaging;

public class SSPluginSample: ISOAPSonarPluginInterface
{
    public SSPluginSample() {}

    /// <summary>
    /// Without a try block, a parse failure or a bad variable here throws to the caller rather than
    /// returning false.
    /// </summary>
    bool ISOAPSonarPluginInterface.EvaluateItem(ref string Request, ref string RequestHeader, ref string Response, ref string ResponseHeader,
					  ref Hashtable Variables, ref ArrayList Attachments, ref string MatchString, ref string MatchContext,
					  ref string MatchExpression, ref string MatchCriteria)
    {
	   foreach ( DictionaryEntry de in Variables )
		   System.Console.WriteLine(String.Format("Key = {0}, Value = {1}", de.Key, de.Value));
	   
	   SoapEnvelope reqenv = new SoapEnvelope();
	   reqenv.LoadXml(Request);

	   SoapEnvelope respenv = new SoapEnvelope();
	   respenv.LoadXml(Response);

	   string TestName      = (string) Variables["$testname"];
	   // Unboxing cast: a missing key gives null and throws, while the string casts just yield
	   // null.
	   int    TestIteration = (int)    Variables["$testiteration"];
	   string WSDLPath      = (string) Variables["$wsdl"];
	   string ServiceName   = (string) Variables["$service"];
	   string OperationName = (string) Variables["$operation"];

	   // The caller sees these values because the parameters are ref, and they never depend on the
	   // parsed messages.
	   MatchString     = "Matched Test String";
	   MatchContext    = "Match SOAP Body First Child";
	   MatchExpression = "Symbol=MSFT";
	   MatchCriteria   = "Within  Range";
	   return true;
    }
    
    bool ISOAPSonarPluginInterface.RunCustomRequestTask(ref string Request, ref string RequestHeaders, ref Hashtable Variables)
    {
	    try
	    {
		    SoapEnvelope e =  new SoapEnvelope();

		    foreach ( DictionaryEntry de in Variables )
			    System.Console.WriteLine(String.Format("Key = {0}, Value = {1}", de.Key, de.Value));

		    // If LoadXml throws, the bare catch turns the exception into a false result.
		    e.LoadXml(Request);

		    return true;
	    }
	    catch
	    {
		    return false;
	    }
    }
    
    bool ISOAPSonarPluginInterface.RunCustomResponseTask(ref string Response, ref string ResponseHeaders, ref Hashtable Variables)
    {
	    try
	    {
		    SoapEnvelope e =  new SoapEnvelope();

		    foreach ( DictionaryEntry de in Variables )
			    System.Console.WriteLine(String.Format("Key = {0}, Value = {1}", de.Key, de.Value));

		    e.LoadXml(Response);

		    return true;
	    }
	    catch
	    {
		    return false;
	    }
    }
}
