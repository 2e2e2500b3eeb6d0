// Does the host's part for a plug-in: finds the ISOAPSonarPluginInterface class in the plug-in's
// assembly, creates it and calls its request, response and evaluation hooks on a SOAP envelope.
using System;
using System.Collections;
using System.IO;
using System.Reflection;
using ISOAPSonarPlugin;

/// <summary>
/// The hooks run in a fixed order, request, response, then evaluation, and every argument goes by
/// ref, so each hook sees any string or variable table that an earlier one replaced.
/// </summary>
public static class PluginHost
{
    public const string Request = "<soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\"><soap:Body><GetQuote><Symbol>MSFT</Symbol></GetQuote></soap:Body></soap:Envelope>";
    public const string Response = "<soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\"><soap:Body><GetQuoteResponse><Price>27.5</Price></GetQuoteResponse></soap:Body></soap:Envelope>";

    /// <summary>
    /// Returns the first concrete implementing type in GetTypes order; interfaces count as abstract
    /// and are skipped, and the type needs a public parameterless constructor for
    /// Activator.CreateInstance.
    /// </summary>
    public static ISOAPSonarPluginInterface Load(string assemblyFile)
    {
        foreach (Type t in Assembly.LoadFrom(assemblyFile).GetTypes())
            if (typeof(ISOAPSonarPluginInterface).IsAssignableFrom(t) && !t.IsAbstract)
                return (ISOAPSonarPluginInterface)Activator.CreateInstance(t);
        throw new InvalidOperationException("No plug-in in " + assemblyFile);
    }

    public static int Main(string[] args)
    {
        // With no argument, the sample plug-in next to the executable is loaded.
        string file = args.Length > 0 ? args[0] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SSPluginSample.dll");
        ISOAPSonarPluginInterface plugin = Load(file);
        string req = Request, reqHeaders = "Content-Type: text/xml", resp = Response, respHeaders = "HTTP/1.1 200 OK";
        Hashtable vars = new Hashtable();
        vars["$testname"] = "GetQuote";
        vars["$testiteration"] = 1;
        vars["$wsdl"] = "http://127.0.0.1:8080/quote?wsdl";
        vars["$service"] = "QuoteService";
        vars["$operation"] = "GetQuote";
        ArrayList attachments = new ArrayList();
        // The four match strings start empty and are filled only if EvaluateItem assigns them.
        string matchString = "", matchContext = "", matchExpression = "", matchCriteria = "";

        Console.WriteLine("RunCustomRequestTask: " + plugin.RunCustomRequestTask(ref req, ref reqHeaders, ref vars));
        Console.WriteLine("RunCustomResponseTask: " + plugin.RunCustomResponseTask(ref resp, ref respHeaders, ref vars));
        bool ok = plugin.EvaluateItem(ref req, ref reqHeaders, ref resp, ref respHeaders, ref vars, ref attachments,
                                      ref matchString, ref matchContext, ref matchExpression, ref matchCriteria);
        Console.WriteLine("EvaluateItem: " + ok);
        Console.WriteLine("Match: {0} | {1} | {2} | {3}", matchString, matchContext, matchExpression, matchCriteria);
        // Exit code 0 when EvaluateItem returns true, 1 otherwise; an assembly with no plug-in
        // makes Load throw out of Main instead.
        return ok ? 0 : 1;
    }
}
