/*
 * An XA session for queues; getQueueSession returns the queue session whose sends and receives
 * this session's XA resource controls, instead of commit and rollback.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("f751f713-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.XAQueueSession",
    IsLeafType=false)]
  public interface XAQueueSession : javax.jms.XASession, javax.jms.Session, java.lang.Runnable {

    /**
     *  No JMSException specified because Sun's JMS is non-compliant
     *  (throws RemoteException) [20011109].
     */
    javax.jms.QueueSession getQueueSession();
  } //  class javax.jms.XAQueueSession

} //  namespace javax.jms
