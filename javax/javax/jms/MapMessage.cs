/*
 * Carries a body of named entries, each holding one primitive, string or byte array; entries have
 * no order and are found by name. Getters convert between compatible types, so a value set as a
 * short can be read with getInt or getString, while a conversion that does not apply throws.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("745ab812-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.MapMessage",
    IsLeafType=false)]
  public interface MapMessage : javax.jms.Message {

    bool getBoolean(string name);  //  throws JMSException

    byte getByte(string name);  //  throws JMSException

    short getShort(string name);  //  throws JMSException

    char getChar(string name);  //  throws JMSException

    int getInt(string name);  //  throws JMSException

    long getLong(string name);  //  throws JMSException

    float getFloat(string name);  //  throws JMSException

    double getDouble(string name);  //  throws JMSException

    string getString(string name);  //  throws JMSException

    byteArray getBytes(string name);  //  throws JMSException

    object getObject(string name);  //  throws JMSException

    /// <summary>
    /// Returns every entry name in the body, in no fixed order.
    /// </summary>
    java.util.Enumeration getMapNames();  //  throws JMSException

    void setBoolean(
      string name,
      bool value
    );  //  throws JMSException

    void setByte(
      string name,
      byte value
    );  //  throws JMSException

    void setShort(
      string name,
      short value
    );  //  throws JMSException

    void setChar(
      string name,
      char value
    );  //  throws JMSException

    void setInt(
      string name,
      int value
    );  //  throws JMSException

    void setLong(
      string name,
      long value
    );  //  throws JMSException

    void setFloat(
      string name,
      float value
    );  //  throws JMSException

    void setDouble(
      string name,
      double value
    );  //  throws JMSException

    void setString(
      string name,
      string value
    );  //  throws JMSException

    void setBytes(
      string name,
      byteArray value
    );  //  throws JMSException

    /// <summary>
    /// Stores only length bytes starting at offset; for example, offset 2 and length 3 on a 10-byte
    /// array store bytes 2, 3 and 4.
    /// </summary>
    void setBytes(
      string name,
      byteArray value,
      int offset,
      int length
    );  //  throws JMSException

    void setObject(
      string name,
      object value
    );  //  throws JMSException

    /// <summary>
    /// Tells whether the body holds an entry with this name.
    /// </summary>
    bool itemExists(string name);  //  throws JMSException
  } //  class javax.jms.MapMessage

} //  namespace javax.jms
