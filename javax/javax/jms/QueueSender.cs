/*
 * A producer for queues; getQueue returns the queue the sender was created for.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("80439e5f-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.QueueSender",
    IsLeafType=false)]
  public interface QueueSender : javax.jms.MessageProducer {

    /**
     *  Specify no JMSException because Sun's JMS is non-compliant
     *  (throws RemoteException only) [20011109].
     */
    javax.jms.Queue getQueue();

    /// <summary>
    /// Sends to the given queue instead of the sender's own; this is for senders created without a
    /// queue.
    /// </summary>
    void send(
      javax.jms.Queue queue,
      javax.jms.Message message
    );  //  throws JMSException

    /// <summary>
    /// Overrides the sender's delivery mode, priority and time to live for this one message only.
    /// </summary>
    void send(
      javax.jms.Queue queue,
      javax.jms.Message message,
      int deliveryMode,
      int priority,
      long timeToLive
    );  //  throws JMSException
  } //  class javax.jms.QueueSender

} //  namespace javax.jms
