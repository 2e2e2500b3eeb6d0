/*
 * Creates connections to the provider, either with the default identity or with the given user
 * name and password; a new connection starts stopped and needs start before it delivers.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("36dca147-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.ConnectionFactory",
    IsLeafType=false)]
  public interface ConnectionFactory {

    javax.jms.Connection createConnection();  //  throws JMSException

    javax.jms.Connection createConnection(
      string userName,
      string password
    );  //  throws JMSException
  } //  class javax.jms.ConnectionFactory

} //  namespace javax.jms
