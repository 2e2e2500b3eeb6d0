/*
 * Adds queue forms of the connection's factory methods: createQueueSession builds sessions that
 * make queue receivers and senders, and the connection consumer created here reads from a queue.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("14e1dd62-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.QueueConnection",
    IsLeafType=false)]
  public interface QueueConnection : javax.jms.Connection {

    /// <summary>
    /// Follows the same transacted and acknowledge mode rules as createSession.
    /// </summary>
    javax.jms.QueueSession createQueueSession(
      bool transacted,
      int acknowledgeMode
    );  //  throws JMSException

    javax.jms.ConnectionConsumer createConnectionConsumer(
      javax.jms.Queue queue,
      string messageSelector,
      javax.jms.ServerSessionPool sessionPool,
      int maxMessages
    );  //  throws JMSException
  } //  class javax.jms.QueueConnection

} //  namespace javax.jms
