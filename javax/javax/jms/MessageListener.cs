using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("6d900b10-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.MessageListener",
    IsLeafType=false)]
  public interface MessageListener {

    void onMessage(javax.jms.Message message);
  } //  class javax.jms.MessageListener

} //  namespace javax.jms
