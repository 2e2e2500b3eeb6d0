/*
 * Pairs a session with a thread supplied by an application server; start runs the session on that
 * thread, which delivers the messages a connection consumer loaded into it.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("b16d5cde-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.ServerSession",
    IsLeafType=false)]
  public interface ServerSession {

    javax.jms.Session getSession();  //  throws JMSException

    void start();  //  throws JMSException
  } //  class javax.jms.ServerSession

} //  namespace javax.jms
