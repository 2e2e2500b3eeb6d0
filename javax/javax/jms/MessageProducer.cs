/*
 * Sends messages to a destination, using the delivery mode, priority and time to live set on the
 * producer unless a send overload passes its own values. A producer created with a null
 * destination has no destination here and must use the overloads that take one.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("0bccea86-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.MessageProducer",
    IsLeafType=false)]
  public interface MessageProducer {

    /// <summary>
    /// Disabling message IDs or timestamps is only a hint, and the provider may still set them.
    /// </summary>
    void setDisableMessageID(bool value);  //  throws JMSException

    bool getDisableMessageID();  //  throws JMSException

    void setDisableMessageTimestamp(bool value);  //  throws JMSException

    bool getDisableMessageTimestamp();  //  throws JMSException

    void setDeliveryMode(int deliveryMode);  //  throws JMSException

    int getDeliveryMode();  //  throws JMSException

    void setPriority(int defaultPriority);  //  throws JMSException

    int getPriority();  //  throws JMSException

    /// <summary>
    /// Time to live is in milliseconds; zero means messages never expire.
    /// </summary>
    void setTimeToLive(long timeToLive);  //  throws JMSException

    long getTimeToLive();  //  throws JMSException

    javax.jms.Destination getDestination();  //  throws JMSException

    /**
     *  No JMSException specified because Sun's JMS is non-compliant
     *  (throws RemoteException) [20011109].
     */
    void close();

    /// <summary>
    /// Sends to the producer's own destination with its current defaults.
    /// </summary>
    void send(javax.jms.Message message);  //  throws JMSException

    void send(
      javax.jms.Message message,
      int deliveryMode,
      int priority,
      long timeToLive
    );  //  throws JMSException

    void send(
      javax.jms.Destination destination,
      javax.jms.Message message
    );  //  throws JMSException

    void send(
      javax.jms.Destination destination,
      javax.jms.Message message,
      int deliveryMode,
      int priority,
      long timeToLive
    );  //  throws JMSException
  } //  class javax.jms.MessageProducer

} //  namespace javax.jms
