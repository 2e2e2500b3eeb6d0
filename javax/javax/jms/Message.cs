/*
 * Defines what every message type shares: the JMS header fields, named properties that selectors
 * can test, acknowledgement and body clearing. The provider overwrites header fields such as the
 * message ID and timestamp when the message is sent, so a receiver sees the values the send
 * assigned, not the ones a producer set.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("8ed2b14e-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.Message",
    IsLeafType=false)]
  public interface Message {

    string getJMSMessageID();  //  throws JMSException

    void setJMSMessageID(string id);  //  throws JMSException

    long getJMSTimestamp();  //  throws JMSException

    void setJMSTimestamp(long timestamp);  //  throws JMSException

    /// <summary>
    /// Returns the correlation ID in byte form; the byte form and the string form share one header
    /// field.
    /// </summary>
    byteArray getJMSCorrelationIDAsBytes();  //  throws JMSException

    void setJMSCorrelationIDAsBytes(byteArray correlationID);  //  throws JMSException

    void setJMSCorrelationID(string correlationID);  //  throws JMSException

    string getJMSCorrelationID();  //  throws JMSException

    javax.jms.Destination getJMSReplyTo();  //  throws JMSException

    void setJMSReplyTo(javax.jms.Destination replyTo);  //  throws JMSException

    javax.jms.Destination getJMSDestination();  //  throws JMSException

    void setJMSDestination(javax.jms.Destination destination);  //  throws JMSException

    int getJMSDeliveryMode();  //  throws JMSException

    void setJMSDeliveryMode(int deliveryMode);  //  throws JMSException

    bool getJMSRedelivered();  //  throws JMSException

    void setJMSRedelivered(bool redelivered);  //  throws JMSException

    string getJMSType();  //  throws JMSException

    void setJMSType(string type);  //  throws JMSException

    /// <summary>
    /// Holds the expiry time in milliseconds, or zero when the message never expires; for example,
    /// a send at time 1000 with time to live 500 sets 1500.
    /// </summary>
    long getJMSExpiration();  //  throws JMSException

    void setJMSExpiration(long expiration);  //  throws JMSException

    /// <summary>
    /// Ranges from 0, the lowest, to 9, the highest, with 4 as the default.
    /// </summary>
    int getJMSPriority();  //  throws JMSException

    void setJMSPriority(int priority);  //  throws JMSException

    /// <summary>
    /// Removes the properties only; header fields and the body are kept.
    /// </summary>
    void clearProperties();  //  throws JMSException

    bool propertyExists(string name);  //  throws JMSException

    bool getBooleanProperty(string name);  //  throws JMSException

    byte getByteProperty(string name);  //  throws JMSException

    short getShortProperty(string name);  //  throws JMSException

    /// <summary>
    /// Property getters convert as MapMessage getters do: a property set as a byte can be read as
    /// an int, but not the other way round.
    /// </summary>
    int getIntProperty(string name);  //  throws JMSException

    long getLongProperty(string name);  //  throws JMSException

    float getFloatProperty(string name);  //  throws JMSException

    double getDoubleProperty(string name);  //  throws JMSException

    string getStringProperty(string name);  //  throws JMSException

    object getObjectProperty(string name);  //  throws JMSException

    java.util.Enumeration getPropertyNames();  //  throws JMSException

    void setBooleanProperty(
      string name,
      bool value
    );  //  throws JMSException

    void setByteProperty(
      string name,
      byte value
    );  //  throws JMSException

    void setShortProperty(
      string name,
      short value
    );  //  throws JMSException

    void setIntProperty(
      string name,
      int value
    );  //  throws JMSException

    void setLongProperty(
      string name,
      long value
    );  //  throws JMSException

    void setFloatProperty(
      string name,
      float value
    );  //  throws JMSException

    void setDoubleProperty(
      string name,
      double value
    );  //  throws JMSException

    void setStringProperty(
      string name,
      string value
    );  //  throws JMSException

    void setObjectProperty(
      string name,
      object value
    );  //  throws JMSException

    /// <summary>
    /// Acknowledges this message and every earlier one the session has consumed; it has an effect
    /// only in client acknowledge mode.
    /// </summary>
    void acknowledge();  //  throws JMSException

    /// <summary>
    /// Empties the body and makes it writable again, leaving header fields and properties in place.
    /// </summary>
    void clearBody();  //  throws JMSException
  } //  class javax.jms.Message

} //  namespace javax.jms
