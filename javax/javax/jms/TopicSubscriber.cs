/*
 * A consumer bound to one topic; getTopic returns that topic, and getNoLocal tells whether the
 * subscriber ignores messages published on its own connection.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("f34820de-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.TopicSubscriber",
    IsLeafType=false)]
  public interface TopicSubscriber : javax.jms.MessageConsumer {

    /**
     *  No JMSException specified because Sun's JMS is non-compliant
     *  (throws RemoteException only) [20011109].
     */
    javax.jms.Topic getTopic();

    bool getNoLocal();  //  throws JMSException
  } //  class javax.jms.TopicSubscriber

} //  namespace javax.jms
