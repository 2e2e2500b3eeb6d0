/*
 * Names a publish-and-subscribe destination, where every current subscriber gets each message;
 * getTopicName returns the provider's name for it.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("4cf6ec24-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.Topic",
    IsLeafType=false)]
  public interface Topic : javax.jms.Destination {

    string getTopicName();  //  throws JMSException
  } //  class javax.jms.Topic

} //  namespace javax.jms
