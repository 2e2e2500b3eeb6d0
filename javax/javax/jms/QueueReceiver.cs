/*
 * A consumer bound at creation to one queue. getQueue returns that queue, and messages are taken
 * with the inherited receive and listener methods.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("7675ad6d-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.QueueReceiver",
    IsLeafType=false)]
  public interface QueueReceiver : javax.jms.MessageConsumer {

    /**
     *  Specify no JMSException because Sun's JMS is non-compliant
     *  (throws RemoteException only) [20011109].
     */
    javax.jms.Queue getQueue();
  } //  class javax.jms.QueueReceiver

} //  namespace javax.jms
