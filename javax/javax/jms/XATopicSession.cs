/*
 * An XA session for topics; getTopicSession returns the topic session whose publishing and
 * subscribing the XA resource commits or rolls back.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("d0d9a703-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.XATopicSession",
    IsLeafType=false)]
  public interface XATopicSession : javax.jms.XASession, javax.jms.Session, java.lang.Runnable {

    javax.jms.TopicSession getTopicSession();  //  throws JMSException
  } //  class javax.jms.XATopicSession

} //  namespace javax.jms
