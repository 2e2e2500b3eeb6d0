/*
 * Receives problems that the provider finds on a connection outside any method call; it is
 * registered through the connection's setExceptionListener.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("1cd7fcec-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.ExceptionListener",
    IsLeafType=false)]
  public interface ExceptionListener {

    void onException(javax.jms.JMSException exception);
  } //  class javax.jms.ExceptionListener

} //  namespace javax.jms
