/*
 * Creates messages, producers, consumers and temporary destinations, and groups the sending and
 * receiving done through them; it is meant for one thread at a time. A transacted session holds
 * back its sends and acknowledgements until commit, while rollback drops what was sent and
 * redelivers what was received. close ends all of the session's producers and consumers.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("fd2e355b-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.Session",
    IsLeafType=false)]
  public interface Session : java.lang.Runnable {

    javax.jms.BytesMessage createBytesMessage();  //  throws JMSException

    javax.jms.MapMessage createMapMessage();  //  throws JMSException

    javax.jms.Message createMessage();  //  throws JMSException

    javax.jms.ObjectMessage createObjectMessage();  //  throws JMSException

    javax.jms.ObjectMessage createObjectMessage(java.io.Serializable object_);  //  throws JMSException

    javax.jms.StreamMessage createStreamMessage();  //  throws JMSException

    javax.jms.TextMessage createTextMessage();  //  throws JMSException

    javax.jms.TextMessage createTextMessage(string text);  //  throws JMSException

    bool getTransacted();  //  throws JMSException

    int getAcknowledgeMode();  //  throws JMSException

    void commit();  //  throws JMSException

    void rollback();  //  throws JMSException

    /**
     * No JMSException specified because Sun's JMS is non-compliant
     * (throws RemoteException) [20011109].
     */
    void close();

    /// <summary>
    /// Stops delivery, then starts again from the oldest unacknowledged message; it applies only to
    /// non-transacted sessions.
    /// </summary>
    void recover();  //  throws JMSException

    javax.jms.MessageListener getMessageListener();  //  throws JMSException

    void setMessageListener(javax.jms.MessageListener listener);  //  throws JMSException

    /// <summary>
    /// A null destination gives a producer that must name a destination on every send.
    /// </summary>
    javax.jms.MessageProducer createProducer(javax.jms.Destination destination);  //  throws JMSException

    javax.jms.MessageConsumer createConsumer(javax.jms.Destination destination);  //  throws JMSException

    javax.jms.MessageConsumer createConsumer(
      javax.jms.Destination destination,
      string messageSelector
    );  //  throws JMSException

    /// <summary>
    /// When NoLocal is true, the consumer skips messages published on its own connection.
    /// </summary>
    javax.jms.MessageConsumer createConsumer(
      javax.jms.Destination destination,
      string messageSelector,
      bool NoLocal
    );  //  throws JMSException

    /// <summary>
    /// Only refers to an existing queue by its provider name and does not create a physical queue.
    /// </summary>
    javax.jms.Queue createQueue(string queueName);  //  throws JMSException

    javax.jms.Topic createTopic(string topicName);  //  throws JMSException

    /// <summary>
    /// The name identifies the subscription, which keeps messages while the subscriber is inactive;
    /// calling unsubscribe with the same name deletes it.
    /// </summary>
    javax.jms.TopicSubscriber createDurableSubscriber(
      javax.jms.Topic topic,
      string name
    );  //  throws JMSException

    javax.jms.TopicSubscriber createDurableSubscriber(
      javax.jms.Topic topic,
      string name,
      string messageSelector,
      bool noLocal
    );  //  throws JMSException

    javax.jms.QueueBrowser createBrowser(javax.jms.Queue queue);  //  throws JMSException

    javax.jms.QueueBrowser createBrowser(
      javax.jms.Queue queue,
      string messageSelector
    );  //  throws JMSException

    /// <summary>
    /// Temporary destinations last only as long as the connection that created them.
    /// </summary>
    javax.jms.TemporaryQueue createTemporaryQueue();  //  throws JMSException

    javax.jms.TemporaryTopic createTemporaryTopic();  //  throws JMSException

    void unsubscribe(string name);  //  throws JMSException
  } //  class javax.jms.Session

} //  namespace javax.jms
