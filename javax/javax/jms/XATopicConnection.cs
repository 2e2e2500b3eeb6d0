/*
 * Combines the distributed-transaction and topic forms of a connection; createXATopicSession
 * returns a session that can join a global transaction and that provides a topic session.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("8301cb0b-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.XATopicConnection",
    IsLeafType=false)]
  public interface XATopicConnection : javax.jms.XAConnection, javax.jms.TopicConnection, javax.jms.Connection {

    javax.jms.XATopicSession createXATopicSession();  //  throws JMSException
  } //  class javax.jms.XATopicConnection

} //  namespace javax.jms
