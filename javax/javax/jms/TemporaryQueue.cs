/*
 * A queue that exists only while its connection does; delete removes it earlier, and it fails
 * while consumers are still using the queue.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("8195008f-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.TemporaryQueue",
    IsLeafType=false)]
  public interface TemporaryQueue : javax.jms.Queue, javax.jms.Destination {

    void delete();  //  throws JMSException
  } //  class javax.jms.TemporaryQueue

} //  namespace javax.jms
