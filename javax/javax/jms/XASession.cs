/*
 * A session whose work an outside transaction manager commits or rolls back through the XA
 * resource. getSession returns the ordinary session used to make producers and consumers for that
 * work, and direct calls to its commit or rollback are refused.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("d8554b62-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.XASession",
    IsLeafType=false)]
  public interface XASession : javax.jms.Session, java.lang.Runnable {

    /**
     *  No JMSException specified because Sun's JMS is non-compliant
     *  (throws RemoteException) [20011109].
     */
    javax.jms.Session getSession();

    /**
     *  No JMSException specified because Sun's JMS is non-compliant
     *  (throws RemoteException) [20011109].
     */
    javax.transaction.xa.XAResource getXAResource();
  } //  class javax.jms.XASession

} //  namespace javax.jms
