/*
 * A session whose factory methods take queues: receivers consume from a queue, optionally filtered
 * by a selector, and senders send to it. Everything made here shares the session's transaction and
 * thread.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("24eafc8a-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.QueueSession",
    IsLeafType=false)]
  public interface QueueSession : javax.jms.Session, java.lang.Runnable {

    javax.jms.QueueReceiver createReceiver(javax.jms.Queue queue);  //  throws JMSException

    javax.jms.QueueReceiver createReceiver(
      javax.jms.Queue queue,
      string messageSelector
    );  //  throws JMSException

    javax.jms.QueueSender createSender(javax.jms.Queue queue);  //  throws JMSException
  } //  class javax.jms.QueueSession

} //  namespace javax.jms
