/*
 * Hands out server sessions to a connection consumer; getServerSession may block until one is
 * free, so the pool's size limits how many messages are processed at once.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("b641e002-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.ServerSessionPool",
    IsLeafType=false)]
  public interface ServerSessionPool {

    javax.jms.ServerSession getServerSession();  //  throws JMSException
  } //  class javax.jms.ServerSessionPool

} //  namespace javax.jms
