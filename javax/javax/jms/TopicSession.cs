/*
 * A session whose factory methods take topics: publishers send to a topic and subscribers receive
 * from it, all sharing the session's transaction and thread.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("c0694f1a-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.TopicSession",
    IsLeafType=false)]
  public interface TopicSession : javax.jms.Session, java.lang.Runnable {

    javax.jms.TopicSubscriber createSubscriber(javax.jms.Topic topic);  //  throws JMSException

    /// <summary>
    /// When noLocal is true, the subscriber skips messages published on its own connection.
    /// </summary>
    javax.jms.TopicSubscriber createSubscriber(
      javax.jms.Topic topic,
      string messageSelector,
      bool noLocal
    );  //  throws JMSException

    javax.jms.TopicPublisher createPublisher(javax.jms.Topic topic);  //  throws JMSException
  } //  class javax.jms.TopicSession

} //  namespace javax.jms
