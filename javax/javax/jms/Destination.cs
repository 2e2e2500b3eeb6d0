/*
 * The JMS destination and delivery-mode interfaces, and the callback bases through which .NET code
 * implements the Java MessageListener and ExceptionListener interfaces.
 */
using Codemesh.JuggerNET;

namespace javax.jms {
  [JuggerNETProxyType(CodegenVersion="3.3.13.2612", JavaName="javax.jms.Destination", IsLeafType=false)]
  public interface Destination {
  } //  class javax.jms.Destination

  [JuggerNETProxyType(CodegenVersion="3.3.13.2612", JavaName="javax.jms.DeliveryMode", IsLeafType=false)]
  public interface DeliveryMode {
  } //  class javax.jms.DeliveryMode

  [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="javax.jms.MessageListener")]
  public abstract class MessageListenerCB : JuggerNETProxyObject, MessageListener {
    protected MessageListenerCB() : base(JNIHandle.NULL) {}
    public abstract void onMessage(javax.jms.Message message);
  }

  [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="javax.jms.ExceptionListener")]
  public abstract class ExceptionListenerCB : JuggerNETProxyObject, ExceptionListener {
    protected ExceptionListenerCB() : base(JNIHandle.NULL) {}
    public abstract void onException(javax.jms.JMSException exception);
  }
} //  namespace javax.jms
