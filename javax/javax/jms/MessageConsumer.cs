/*
 * Takes messages from one destination, either by polling with receive or through a listener that
 * the provider calls for each arriving message.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("c13c0c50-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.MessageConsumer",
    IsLeafType=false)]
  public interface MessageConsumer {

    string getMessageSelector();  //  throws JMSException

    javax.jms.MessageListener getMessageListener();  //  throws JMSException

    void setMessageListener(javax.jms.MessageListener listener);  //  throws JMSException

    /// <summary>
    /// Blocks until a message arrives, and returns null if the consumer is closed while it waits.
    /// </summary>
    javax.jms.Message receive();  //  throws JMSException

    javax.jms.Message receive(long timeout);  //  throws JMSException

    /// <summary>
    /// Returns null at once when no message is waiting.
    /// </summary>
    javax.jms.Message receiveNoWait();  //  throws JMSException

    /**
     *  No JMSException specified because Sun's JMS is non-compliant
     *  (throws RemoteException) [20011109].
     */
    void close();
  } //  class javax.jms.MessageConsumer

} //  namespace javax.jms
