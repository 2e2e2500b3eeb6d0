/*
 * Represents a live link to the messaging provider and is the source of sessions. Consumers get no
 * messages until start is called; stop pauses delivery, and close releases the connection together
 * with its sessions, producers and consumers. The exception listener receives problems that no
 * method call can report.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("89b39cd3-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.Connection",
    IsLeafType=false)]
  public interface Connection {

    /// <summary>
    /// When transacted is true the acknowledge mode is ignored; otherwise it chooses how received
    /// messages are acknowledged.
    /// </summary>
    javax.jms.Session createSession(
      bool transacted,
      int acknowledgeMode
    );  //  throws JMSException

    string getClientID();  //  throws JMSException

    void setClientID(string clientID);  //  throws JMSException

    javax.jms.ConnectionMetaData getMetaData();  //  throws JMSException

    javax.jms.ExceptionListener getExceptionListener();  //  throws JMSException

    void setExceptionListener(javax.jms.ExceptionListener listener);  //  throws JMSException

    void start();  //  throws JMSException

    void stop();  //  throws JMSException

    void close();  //  throws JMSException

    javax.jms.ConnectionConsumer createConnectionConsumer(
      javax.jms.Destination destination,
      string messageSelector,
      javax.jms.ServerSessionPool sessionPool,
      int maxMessages
    );  //  throws JMSException

    javax.jms.ConnectionConsumer createDurableConnectionConsumer(
      javax.jms.Topic topic,
      string subscriptionName,
      string messageSelector,
      javax.jms.ServerSessionPool sessionPool,
      int maxMessages
    );  //  throws JMSException
  } //  class javax.jms.Connection

} //  namespace javax.jms
