/*
 * Combines the distributed-transaction and queue forms of a connection; createXAQueueSession
 * returns a session that can join a global transaction and that provides a queue session.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("a337491b-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.XAQueueConnection",
    IsLeafType=false)]
  public interface XAQueueConnection : javax.jms.XAConnection, javax.jms.QueueConnection, javax.jms.Connection {

    javax.jms.XAQueueSession createXAQueueSession();  //  throws JMSException
  } //  class javax.jms.XAQueueConnection

} //  namespace javax.jms
