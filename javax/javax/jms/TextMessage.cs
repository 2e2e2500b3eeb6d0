/*
 * Carries a single string body; getText returns null when no text has been set, and setText
 * replaces any earlier text.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("fdee5713-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.TextMessage",
    IsLeafType=false)]
  public interface TextMessage : javax.jms.Message {

    void setText(string string_);  //  throws JMSException

    string getText();  //  throws JMSException
  } //  class javax.jms.TextMessage

} //  namespace javax.jms
