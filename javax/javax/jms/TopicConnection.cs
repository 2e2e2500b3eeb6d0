/*
 * Adds topic forms of the connection's factory methods: createTopicSession builds sessions that
 * make publishers and subscribers, and the connection consumer created here takes messages from a
 * topic.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("159b23f2-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.TopicConnection",
    IsLeafType=false)]
  public interface TopicConnection : javax.jms.Connection {

    /// <summary>
    /// Follows the same transacted and acknowledge mode rules as createSession.
    /// </summary>
    javax.jms.TopicSession createTopicSession(
      bool transacted,
      int acknowledgeMode
    );  //  throws JMSException

    javax.jms.ConnectionConsumer createConnectionConsumer(
      javax.jms.Topic topic,
      string messageSelector,
      javax.jms.ServerSessionPool sessionPool,
      int maxMessages
    );  //  throws JMSException
  } //  class javax.jms.TopicConnection

} //  namespace javax.jms
