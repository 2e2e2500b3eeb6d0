/*
 * Holds a body of values that are written in sequence and read back in the same order. Unlike a
 * bytes body, each value keeps its type, so reads convert where the conversion is allowed, such as
 * an int read back with readString; a read with an incompatible type throws. reset makes a written
 * body readable from the start.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("0e8bb3f2-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.StreamMessage",
    IsLeafType=false)]
  public interface StreamMessage : javax.jms.Message {

    bool readBoolean();  //  throws JMSException

    byte readByte();  //  throws JMSException

    short readShort();  //  throws JMSException

    char readChar();  //  throws JMSException

    int readInt();  //  throws JMSException

    long readLong();  //  throws JMSException

    float readFloat();  //  throws JMSException

    double readDouble();  //  throws JMSException

    string readString();  //  throws JMSException

    /// <summary>
    /// Reads one byte-array field. When the field is longer than the array, repeated calls return
    /// the rest of it, and -1 marks the end of the field.
    /// </summary>
    int readBytes(byteArray value);  //  throws JMSException

    object readObject();  //  throws JMSException

    void writeBoolean(bool value);  //  throws JMSException

    void writeByte(byte value);  //  throws JMSException

    void writeShort(short value);  //  throws JMSException

    void writeChar(char value);  //  throws JMSException

    void writeInt(int value);  //  throws JMSException

    void writeLong(long value);  //  throws JMSException

    void writeFloat(float value);  //  throws JMSException

    void writeDouble(double value);  //  throws JMSException

    void writeString(string value);  //  throws JMSException

    void writeBytes(byteArray value);  //  throws JMSException

    void writeBytes(
      byteArray value,
      int offset,
      int length
    );  //  throws JMSException

    void writeObject(object value);  //  throws JMSException

    void reset();  //  throws JMSException
  } //  class javax.jms.StreamMessage

} //  namespace javax.jms
