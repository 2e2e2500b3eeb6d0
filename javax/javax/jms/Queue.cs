/*
 * Names a point-to-point destination, where each message goes to exactly one consumer;
 * getQueueName returns the provider's name for it.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("4c99a7b4-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.Queue",
    IsLeafType=false)]
  public interface Queue : javax.jms.Destination {

    string getQueueName();  //  throws JMSException
  } //  class javax.jms.Queue

} //  namespace javax.jms
