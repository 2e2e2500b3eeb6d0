/*
 * Creates connections for distributed transactions, with the default identity or with a user name
 * and password. It does not extend ConnectionFactory, so it has no plain createConnection.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("0bc92dfe-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.XAConnectionFactory",
    IsLeafType=false)]
  public interface XAConnectionFactory {

    javax.jms.XAConnection createXAConnection();  //  throws JMSException

    javax.jms.XAConnection createXAConnection(
      string userName,
      string password
    );  //  throws JMSException
  } //  class javax.jms.XAConnectionFactory

} //  namespace javax.jms
