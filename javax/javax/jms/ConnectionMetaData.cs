/*
 * Reports what the connected provider supports: the JMS version and the provider version, each as
 * a string and as major and minor numbers, and the JMSX property names it supports.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("babf653e-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.ConnectionMetaData",
    IsLeafType=false)]
  public interface ConnectionMetaData {

    string getJMSVersion();  //  throws JMSException

    int getJMSMajorVersion();  //  throws JMSException

    int getJMSMinorVersion();  //  throws JMSException

    string getJMSProviderName();  //  throws JMSException

    string getProviderVersion();  //  throws JMSException

    int getProviderMajorVersion();  //  throws JMSException

    int getProviderMinorVersion();  //  throws JMSException

    /// <summary>
    /// Each element of the enumeration is a property name string.
    /// </summary>
    java.util.Enumeration getJMSXPropertyNames();  //  throws JMSException
  } //  class javax.jms.ConnectionMetaData

} //  namespace javax.jms
