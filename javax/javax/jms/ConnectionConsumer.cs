/*
 * Feeds messages from one destination to sessions taken from a server session pool, giving each
 * session up to the batch size set when the consumer was created; close stops that flow.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("3f51b0cd-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.ConnectionConsumer",
    IsLeafType=false)]
  public interface ConnectionConsumer {

    javax.jms.ServerSessionPool getServerSessionPool();  //  throws JMSException

    /**
     *  No JMSException specified because Sun's JMS is non-compliant
     *  (throws RemoteException) [20011109].
     */
    void close();
  } //  class javax.jms.ConnectionConsumer

} //  namespace javax.jms
