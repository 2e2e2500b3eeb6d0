/*
 * Reads the messages waiting on a queue without consuming them. getEnumeration yields only the
 * messages that match the browser's selector, and close releases the browser.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("83468338-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.QueueBrowser",
    IsLeafType=false)]
  public interface QueueBrowser {

    javax.jms.Queue getQueue();  //  throws JMSException

    string getMessageSelector();  //  throws JMSException

    java.util.Enumeration getEnumeration();  //  throws JMSException

    /**
     *  No JMSException specified because Sun's JMS is non-compliant
     *  (throws RemoteException) [20011109].
     */
    void close();
  } //  class javax.jms.QueueBrowser

} //  namespace javax.jms
