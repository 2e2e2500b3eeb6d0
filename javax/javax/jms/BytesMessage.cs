/*
 * Reads and writes the raw byte body of a message. Writes append to the body, and reset makes the
 * body read-only and moves the read position back to the start. A message built with writes must
 * therefore be reset before it is read, or the reads fail.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("2e6fe1d7-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.BytesMessage",
    IsLeafType=false)]
  public interface BytesMessage : javax.jms.Message {

    long getBodyLength();

    bool readBoolean();  //  throws JMSException

    byte readByte();  //  throws JMSException

    /// <summary>
    /// Returns the next byte as a value from 0 to 255 rather than as a signed byte.
    /// </summary>
    int readUnsignedByte();  //  throws JMSException

    short readShort();  //  throws JMSException

    int readUnsignedShort();  //  throws JMSException

    char readChar();  //  throws JMSException

    int readInt();  //  throws JMSException

    long readLong();  //  throws JMSException

    float readFloat();  //  throws JMSException

    double readDouble();  //  throws JMSException

    string readUTF();  //  throws JMSException

    /// <summary>
    /// Fills the array from the current read position and returns how many bytes were read, or -1
    /// once the body is exhausted.
    /// </summary>
    int readBytes(byteArray value);  //  throws JMSException

    /// <summary>
    /// Reads at most length bytes, and length must not exceed the array's size.
    /// </summary>
    int readBytes(
      byteArray value,
      int length
    );  //  throws JMSException

    void writeBoolean(bool value);  //  throws JMSException

    void writeByte(byte value);  //  throws JMSException

    void writeShort(short value);  //  throws JMSException

    void writeChar(char value);  //  throws JMSException

    void writeInt(int value);  //  throws JMSException

    void writeLong(long value);  //  throws JMSException

    void writeFloat(float value);  //  throws JMSException

    void writeDouble(double value);  //  throws JMSException

    void writeUTF(string value);  //  throws JMSException

    void writeBytes(byteArray value);  //  throws JMSException

    void writeBytes(
      byteArray value,
      int offset,
      int length
    );  //  throws JMSException

    void writeObject(object value);  //  throws JMSException

    void reset();  //  throws JMSException
  } //  class javax.jms.BytesMessage

} //  namespace javax.jms
