/*
 * A topic that exists only while its connection does; delete removes it earlier, and it fails
 * while subscribers are still using the topic.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("81a7e51f-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.TemporaryTopic",
    IsLeafType=false)]
  public interface TemporaryTopic : javax.jms.Topic, javax.jms.Destination {

    void delete();  //  throws JMSException
  } //  class javax.jms.TemporaryTopic

} //  namespace javax.jms
