/*
 * Makes topic connections that take part in distributed transactions, and through its base
 * interfaces also plain topic connections and XA connections; the two-argument form passes a user
 * name and password to the provider.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("73a7cc1f-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.XATopicConnectionFactory",
    IsLeafType=false)]
  public interface XATopicConnectionFactory : javax.jms.XAConnectionFactory, javax.jms.TopicConnectionFactory, javax.jms.ConnectionFactory {

    javax.jms.XATopicConnection createXATopicConnection();  //  throws JMSException

    javax.jms.XATopicConnection createXATopicConnection(
      string userName,
      string password
    );  //  throws JMSException
  } //  class javax.jms.XATopicConnectionFactory

} //  namespace javax.jms
