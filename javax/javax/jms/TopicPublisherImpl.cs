/*
 * Makes a Java topic publisher usable from .NET by forwarding each interface call across the
 * JuggerNET bridge to the matching Java method. The static constructor registers the Java type
 * once and resolves each Java method by name and JNI signature into a static JavaMethod field.
 * Each instance method uses its field and either passes a single value directly or packs several
 * values into a JavaMethodArguments list. Instances wrap a JNIHandle to the Java object, and From
 * turns another bridge proxy into this type after a type check. This class declares no instance
 * fields, so every getter asks the Java object for the current value.
 */
using Codemesh.JuggerNET;

namespace javax.jms {
/// <summary>
/// Implements both TopicPublisher and MessageProducer, so the same Java object can be reached
/// through publish (topic-based) and send (destination-based) calls.
/// </summary>
[Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion=@"3.3.13.2612", IsLeafType=true)]
public class TopicPublisherImpl : Codemesh.JuggerNET.JuggerNETProxyObject, javax.jms.TopicPublisher, javax.jms.MessageProducer {
    /// <summary>
    /// Shared by all instances: From uses it for its type test, and every JavaMethod below is bound
    /// to it.
    /// </summary>
    static private Codemesh.JuggerNET.JavaClass _cmj_theClass;
    /// <summary>
    /// One JavaMethod per Java overload; the numeric suffix keeps same-named overloads apart and
    /// must stay paired with the signature assigned to it in the static constructor.
    /// </summary>
    static private Codemesh.JuggerNET.JavaMethod getTopicFld_0;
    static private Codemesh.JuggerNET.JavaMethod publishFld_1;
    static private Codemesh.JuggerNET.JavaMethod publishFld_2;
    static private Codemesh.JuggerNET.JavaMethod publishFld_3;
    static private Codemesh.JuggerNET.JavaMethod publishFld_4;
    static private Codemesh.JuggerNET.JavaMethod setDisableMessageIDFld_5;
    static private Codemesh.JuggerNET.JavaMethod getDisableMessageIDFld_6;
    static private Codemesh.JuggerNET.JavaMethod setDisableMessageTimestampFld_7;
    static private Codemesh.JuggerNET.JavaMethod getDisableMessageTimestampFld_8;
    static private Codemesh.JuggerNET.JavaMethod setDeliveryModeFld_9;
    static private Codemesh.JuggerNET.JavaMethod getDeliveryModeFld_10;
    static private Codemesh.JuggerNET.JavaMethod setPriorityFld_11;
    static private Codemesh.JuggerNET.JavaMethod getPriorityFld_12;
    static private Codemesh.JuggerNET.JavaMethod setTimeToLiveFld_13;
    static private Codemesh.JuggerNET.JavaMethod getTimeToLiveFld_14;
    static private Codemesh.JuggerNET.JavaMethod getDestinationFld_15;
    static private Codemesh.JuggerNET.JavaMethod closeFld_16;
    static private Codemesh.JuggerNET.JavaMethod sendFld_17;
    static private Codemesh.JuggerNET.JavaMethod sendFld_18;
    static private Codemesh.JuggerNET.JavaMethod sendFld_19;
    static private Codemesh.JuggerNET.JavaMethod sendFld_20;
    /// <summary>
    /// Runs once before the first use of the type, so every instance method can rely on these
    /// fields; if registration throws here, each later use of the type fails with
    /// TypeInitializationException.
    /// </summary>
    static TopicPublisherImpl() {
        // Binds the Java class name to both the .NET interface and this implementation type.
        _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/TopicPublisher", typeof(javax.jms.TopicPublisher), typeof(javax.jms.TopicPublisherImpl), null);
        getTopicFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Topic), "getTopic", "()Ljavax/jms/Topic;", false, false);
        publishFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "publish", "(Ljavax/jms/Message;)V", false, false);
        publishFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "publish", "(Ljavax/jms/Message;IIJ)V", false, false);
        publishFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "publish", "(Ljavax/jms/Topic;Ljavax/jms/Message;)V", false, false);
        publishFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "publish", "(Ljavax/jms/Topic;Ljavax/jms/Message;IIJ)V", false, false);
        setDisableMessageIDFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setDisableMessageID", "(Z)V", false, false);
        getDisableMessageIDFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "getDisableMessageID", "()Z", false, false);
        setDisableMessageTimestampFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setDisableMessageTimestamp", "(Z)V", false, false);
        getDisableMessageTimestampFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "getDisableMessageTimestamp", "()Z", false, false);
        setDeliveryModeFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setDeliveryMode", "(I)V", false, false);
        getDeliveryModeFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getDeliveryMode", "()I", false, false);
        setPriorityFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setPriority", "(I)V", false, false);
        getPriorityFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getPriority", "()I", false, false);
        // The J descriptor is a 64-bit Java long, which is why the .NET setter and getter use long
        // rather than int.
        setTimeToLiveFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setTimeToLive", "(J)V", false, false);
        getTimeToLiveFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "getTimeToLive", "()J", false, false);
        getDestinationFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Destination), "getDestination", "()Ljavax/jms/Destination;", false, false);
        closeFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
        sendFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "send", "(Ljavax/jms/Message;)V", false, false);
        sendFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "send", "(Ljavax/jms/Message;IIJ)V", false, false);
        // The send overloads take a Destination where the publish overloads take a Topic; both
        // groups are resolved against the same registered class.
        sendFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "send", "(Ljavax/jms/Destination;Ljavax/jms/Message;)V", false, false);
        sendFld_20 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "send", "(Ljavax/jms/Destination;Ljavax/jms/Message;IIJ)V", false, false);
    }
    /// <summary>
    /// Wraps an existing Java object handle; no Java object is created here.
    /// </summary>
    public TopicPublisherImpl(Codemesh.JuggerNET.JNIHandle jobj) : 
            base(jobj) {
    }
    /// <summary>
    /// Returns a wrapper when the proxy's Java object is a TopicPublisher, otherwise null, so
    /// callers must check the result before use.
    /// </summary>
    static public javax.jms.TopicPublisherImpl From(object proxy) {
        // The cast throws InvalidCastException if the argument is not a JavaProxy, before any type
        // test happens.
        if ((javax.jms.TopicPublisherImpl._cmj_theClass.IsTypeOf(((Codemesh.JuggerNET.JavaProxy)(proxy))))) {
            // The new wrapper is built on the proxy's JObjectDuplicate handle rather than on the
            // proxy itself.
            return new javax.jms.TopicPublisherImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy)(proxy)).JObjectDuplicate));
        }
        else {
            return null;
        }
    }
    /// <summary>
    /// The returned object is cast to Topic after CallObject is told the expected .NET type.
    /// </summary>
    public javax.jms.Topic getTopic() {
        return ((javax.jms.Topic)(javax.jms.TopicPublisherImpl.getTopicFld_0.CallObject(this, typeof(javax.jms.Topic), false)));
    }
    /// <summary>
    /// With one argument the value and its declared Java type go straight to CallVoid, so no
    /// argument array is built.
    /// </summary>
    public void publish(javax.jms.Message message) {
        javax.jms.TopicPublisherImpl.publishFld_1.CallVoid(this, ((object)(message)), typeof(javax.jms.Message));
    }
    public void publish(javax.jms.Message message, int deliveryMode, int priority, long timeToLive) {
        // The storage holds exactly one jvalue per Java parameter: message, delivery mode,
        // priority and time to live.
        Codemesh.JuggerNET.jvalue[] _cmj_instanceStorage = new Codemesh.JuggerNET.jvalue[4];
        // Add calls must follow the descriptor order (message, int, int, long); the using block
        // disposes the argument list after the call, even if the Java call throws.
        using (Codemesh.JuggerNET.JavaMethodArguments _cmj_margs = (new Codemesh.JuggerNET.JavaMethodArguments(_cmj_instanceStorage)).Add(message, typeof(javax.jms.Message)).Add(deliveryMode).Add(priority).Add(timeToLive)) {
            javax.jms.TopicPublisherImpl.publishFld_2.CallVoid(this, _cmj_margs);
        }
    }
    public void publish(javax.jms.Topic topic, javax.jms.Message message) {
        // Two slots, for the target topic and the message, in that order.
        Codemesh.JuggerNET.jvalue[] _cmj_instanceStorage = new Codemesh.JuggerNET.jvalue[2];
        using (Codemesh.JuggerNET.JavaMethodArguments _cmj_margs = (new Codemesh.JuggerNET.JavaMethodArguments(_cmj_instanceStorage)).Add(topic, typeof(javax.jms.Topic)).Add(message, typeof(javax.jms.Message))) {
            javax.jms.TopicPublisherImpl.publishFld_3.CallVoid(this, _cmj_margs);
        }
    }
    public void publish(javax.jms.Topic topic, javax.jms.Message message, int deliveryMode, int priority, long timeToLive) {
        // Five slots: topic, message, delivery mode, priority and time to live, matching the
        // (Topic, Message, int, int, long) descriptor.
        Codemesh.JuggerNET.jvalue[] _cmj_instanceStorage = new Codemesh.JuggerNET.jvalue[5];
        using (Codemesh.JuggerNET.JavaMethodArguments _cmj_margs = (new Codemesh.JuggerNET.JavaMethodArguments(_cmj_instanceStorage)).Add(topic, typeof(javax.jms.Topic)).Add(message, typeof(javax.jms.Message)).Add(deliveryMode).Add(priority).Add(timeToLive)) {
            javax.jms.TopicPublisherImpl.publishFld_4.CallVoid(this, _cmj_margs);
        }
    }
    /// <summary>
    /// Sets a Java-side producer option; getDisableMessageID reads it back from Java rather than
    /// from a cached copy.
    /// </summary>
    public void setDisableMessageID(bool value) {
        javax.jms.TopicPublisherImpl.setDisableMessageIDFld_5.CallVoid(this, value);
    }
    public bool getDisableMessageID() {
        return ((bool)(javax.jms.TopicPublisherImpl.getDisableMessageIDFld_6.CallBool(this)));
    }
    public void setDisableMessageTimestamp(bool value) {
        javax.jms.TopicPublisherImpl.setDisableMessageTimestampFld_7.CallVoid(this, value);
    }
    public bool getDisableMessageTimestamp() {
        return ((bool)(javax.jms.TopicPublisherImpl.getDisableMessageTimestampFld_8.CallBool(this)));
    }
    /// <summary>
    /// The int is forwarded unchanged; any range check on delivery mode is left to the Java side.
    /// </summary>
    public void setDeliveryMode(int deliveryMode) {
        javax.jms.TopicPublisherImpl.setDeliveryModeFld_9.CallVoid(this, deliveryMode);
    }
    public int getDeliveryMode() {
        return ((int)(javax.jms.TopicPublisherImpl.getDeliveryModeFld_10.CallInt(this)));
    }
    /// <summary>
    /// The parameter is named defaultPriority here, but it goes to the same setPriority method that
    /// getPriority reads back.
    /// </summary>
    public void setPriority(int defaultPriority) {
        javax.jms.TopicPublisherImpl.setPriorityFld_11.CallVoid(this, defaultPriority);
    }
    public int getPriority() {
        return ((int)(javax.jms.TopicPublisherImpl.getPriorityFld_12.CallInt(this)));
    }
    /// <summary>
    /// The value is passed through as a 64-bit long with no conversion on the .NET side.
    /// </summary>
    public void setTimeToLive(long timeToLive) {
        javax.jms.TopicPublisherImpl.setTimeToLiveFld_13.CallVoid(this, timeToLive);
    }
    public long getTimeToLive() {
        return ((long)(javax.jms.TopicPublisherImpl.getTimeToLiveFld_14.CallLong(this)));
    }
    /// <summary>
    /// Resolved separately from getTopic and typed as Destination, the MessageProducer view of the
    /// same Java object.
    /// </summary>
    public javax.jms.Destination getDestination() {
        return ((javax.jms.Destination)(javax.jms.TopicPublisherImpl.getDestinationFld_15.CallObject(this, typeof(javax.jms.Destination), false)));
    }
    /// <summary>
    /// Forwards close to the Java object; this wrapper keeps its handle and defines no disposal of
    /// its own.
    /// </summary>
    public void close() {
        javax.jms.TopicPublisherImpl.closeFld_16.CallVoid(this);
    }
    /// <summary>
    /// Same single-argument path as publish(Message), but bound to the Java send method.
    /// </summary>
    public void send(javax.jms.Message message) {
        javax.jms.TopicPublisherImpl.sendFld_17.CallVoid(this, ((object)(message)), typeof(javax.jms.Message));
    }
    public void send(javax.jms.Message message, int deliveryMode, int priority, long timeToLive) {
        Codemesh.JuggerNET.jvalue[] _cmj_instanceStorage = new Codemesh.JuggerNET.jvalue[4];
        using (Codemesh.JuggerNET.JavaMethodArguments _cmj_margs = (new Codemesh.JuggerNET.JavaMethodArguments(_cmj_instanceStorage)).Add(message, typeof(javax.jms.Message)).Add(deliveryMode).Add(priority).Add(timeToLive)) {
            javax.jms.TopicPublisherImpl.sendFld_18.CallVoid(this, _cmj_margs);
        }
    }
    /// <summary>
    /// Two slots, for the destination and the message, matching the (Destination, Message)
    /// descriptor.
    /// </summary>
    public void send(javax.jms.Destination destination, javax.jms.Message message) {
        Codemesh.JuggerNET.jvalue[] _cmj_instanceStorage = new Codemesh.JuggerNET.jvalue[2];
        using (Codemesh.JuggerNET.JavaMethodArguments _cmj_margs = (new Codemesh.JuggerNET.JavaMethodArguments(_cmj_instanceStorage)).Add(destination, typeof(javax.jms.Destination)).Add(message, typeof(javax.jms.Message))) {
            javax.jms.TopicPublisherImpl.sendFld_19.CallVoid(this, _cmj_margs);
        }
    }
    /// <summary>
    /// Five slots in descriptor order: destination, message, delivery mode, priority and time to
    /// live.
    /// </summary>
    public void send(javax.jms.Destination destination, javax.jms.Message message, int deliveryMode, int priority, long timeToLive) {
        Codemesh.JuggerNET.jvalue[] _cmj_instanceStorage = new Codemesh.JuggerNET.jvalue[5];
        using (Codemesh.JuggerNET.JavaMethodArguments _cmj_margs = (new Codemesh.JuggerNET.JavaMethodArguments(_cmj_instanceStorage)).Add(destination, typeof(javax.jms.Destination)).Add(message, typeof(javax.jms.Message)).Add(deliveryMode).Add(priority).Add(timeToLive)) {
            javax.jms.TopicPublisherImpl.sendFld_20.CallVoid(this, _cmj_margs);
        }
    }
}
}
#pragma warning restore 1591
