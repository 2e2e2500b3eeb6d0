// Stand-in for WSE 2.0's Microsoft.Web.Services2.SoapEnvelope: an XML document that holds a SOAP 1.1/1.2 envelope.
using System.Xml;

namespace Microsoft.Web.Services2
{
    public class SoapEnvelope : XmlDocument
    {
        public const string Soap11 = "http://schemas.xmlsoap.org/soap/envelope/";
        public const string Soap12 = "http://www.w3.org/2003/05/soap-envelope";

        // Loads the message; a document whose root is not a SOAP Envelope is refused.
        public override void LoadXml(string xml)
        {
            base.LoadXml(xml);
            XmlElement root = DocumentElement;
            if (root.LocalName != "Envelope" || (root.NamespaceURI != Soap11 && root.NamespaceURI != Soap12))
                throw new XmlException("The root element is not a SOAP Envelope: " + root.Name);
        }
    }
}
