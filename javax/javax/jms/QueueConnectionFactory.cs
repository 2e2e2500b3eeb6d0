/*
 * Adds factory methods that return queue connections; the no-argument form uses the default
 * identity, and the other passes the given user name and password to the provider.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("e545d2d6-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.QueueConnectionFactory",
    IsLeafType=false)]
  public interface QueueConnectionFactory : javax.jms.ConnectionFactory {

    javax.jms.QueueConnection createQueueConnection();  //  throws JMSException

    javax.jms.QueueConnection createQueueConnection(
      string userName,
      string password
    );  //  throws JMSException
  } //  class javax.jms.QueueConnectionFactory

} //  namespace javax.jms
