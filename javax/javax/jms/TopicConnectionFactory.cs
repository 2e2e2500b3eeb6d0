/*
 * Adds factory methods that return topic connections; the no-argument form uses the default
 * identity, and the other passes the given user name and password to the provider.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("868c3546-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.TopicConnectionFactory",
    IsLeafType=false)]
  public interface TopicConnectionFactory : javax.jms.ConnectionFactory {

    javax.jms.TopicConnection createTopicConnection();  //  throws JMSException

    javax.jms.TopicConnection createTopicConnection(
      string userName,
      string password
    );  //  throws JMSException
  } //  class javax.jms.TopicConnectionFactory

} //  namespace javax.jms
