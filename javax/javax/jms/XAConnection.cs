/*
 * A connection whose sessions can take part in a distributed transaction; createXASession returns
 * such a session, and its work is driven through the session's XA resource.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("4714df8a-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.XAConnection",
    IsLeafType=false)]
  public interface XAConnection : javax.jms.Connection {

    javax.jms.XASession createXASession();  //  throws JMSException
  } //  class javax.jms.XAConnection

} //  namespace javax.jms
