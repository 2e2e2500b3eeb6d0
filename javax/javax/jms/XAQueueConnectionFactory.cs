/*
 * Makes queue connections that take part in distributed transactions, and through its base
 * interfaces also plain queue connections and XA connections; the two-argument form passes a user
 * name and password to the provider.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("c8dec40f-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.XAQueueConnectionFactory",
    IsLeafType=false)]
  public interface XAQueueConnectionFactory : javax.jms.XAConnectionFactory, javax.jms.QueueConnectionFactory, javax.jms.ConnectionFactory {

    javax.jms.XAQueueConnection createXAQueueConnection();  //  throws JMSException

    javax.jms.XAQueueConnection createXAQueueConnection(
      string userName,
      string password
    );  //  throws JMSException
  } //  class javax.jms.XAQueueConnectionFactory

} //  namespace javax.jms
