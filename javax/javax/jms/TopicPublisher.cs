/*
 * A producer for topics that uses publish in place of send; getTopic returns the topic fixed when
 * the publisher was created.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("eb8e474a-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.TopicPublisher",
    IsLeafType=false)]
  public interface TopicPublisher : javax.jms.MessageProducer {

    javax.jms.Topic getTopic();  //  throws JMSException

    void publish(javax.jms.Message message);  //  throws JMSException

    void publish(
      javax.jms.Message message,
      int deliveryMode,
      int priority,
      long timeToLive
    );  //  throws JMSException

    /// <summary>
    /// Publishes to the given topic instead, for publishers created without a topic; the longer
    /// overloads set delivery mode, priority and time to live for that message only.
    /// </summary>
    void publish(
      javax.jms.Topic topic,
      javax.jms.Message message
    );  //  throws JMSException

    void publish(
      javax.jms.Topic topic,
      javax.jms.Message message,
      int deliveryMode,
      int priority,
      long timeToLive
    );  //  throws JMSException
  } //  class javax.jms.TopicPublisher

} //  namespace javax.jms
