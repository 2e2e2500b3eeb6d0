/*
 * Exposes three Java messaging types to .NET as proxy classes whose calls are forwarded to a Java
 * object through the bridge: an XA session, a topic requestor and a message listener. Each class's
 * static constructor registers its Java type once. It also builds one JavaMethod per member from a
 * Java name and a JNI type descriptor. Each public method packs its arguments into a jvalue array
 * wrapped by a disposable JavaMethodArguments, invokes the matching JavaMethod on this proxy and
 * casts the returned proxy to the .NET interface type. Objects come from an existing JNIHandle,
 * from converting another proxy with From, or, for TopicRequestor only, from building a new Java
 * object.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;

namespace javax.jms {

/// <summary>
/// Stub implementation of Java methods for javax.jms.XASessionImpl.
/// </summary>

[JuggerNETProxyType(
    IsLeafType=true,
    CodegenVersion="3.3.13.2612")]
public class XASessionImpl : JuggerNETProxyObject , XASession {
    #region Java Method Id initializations.
    
    /// <summary>
    /// Java class handle for javax/jms/XASession. It is shared by every instance, and all
    /// JavaMethod fields below and the type test in From depend on it.
    /// </summary>
    private static JavaClass _cmj_theClass;
    /// <summary>
    /// Static method handles shared by all instances, one per Java member. Overloads such as the
    /// two createObjectMessage fields have the same Java name and differ only in the descriptor
    /// they were built with.
    /// </summary>
    private static JavaMethod getSessionFld_0;
    private static JavaMethod getXAResourceFld_1;
    private static JavaMethod getTransactedFld_2;
    private static JavaMethod commitFld_3;
    private static JavaMethod rollbackFld_4;
    private static JavaMethod createBytesMessageFld_5;
    private static JavaMethod createMapMessageFld_6;
    private static JavaMethod createMessageFld_7;
    private static JavaMethod createObjectMessageFld_8;
    private static JavaMethod createObjectMessageFld_9;
    private static JavaMethod createStreamMessageFld_10;
    private static JavaMethod createTextMessageFld_11;
    private static JavaMethod createTextMessageFld_12;
    private static JavaMethod getAcknowledgeModeFld_13;
    private static JavaMethod closeFld_14;
    private static JavaMethod recoverFld_15;
    private static JavaMethod getMessageListenerFld_16;
    private static JavaMethod setMessageListenerFld_17;
    private static JavaMethod runFld_18;
    private static JavaMethod createProducerFld_19;
    private static JavaMethod createConsumerFld_20;
    private static JavaMethod createConsumerFld_21;
    private static JavaMethod createConsumerFld_22;
    private static JavaMethod createQueueFld_23;
    private static JavaMethod createTopicFld_24;
    private static JavaMethod createDurableSubscriberFld_25;
    private static JavaMethod createDurableSubscriberFld_26;
    private static JavaMethod createBrowserFld_27;
    private static JavaMethod createBrowserFld_28;
    private static JavaMethod createTemporaryQueueFld_29;
    private static JavaMethod createTemporaryTopicFld_30;
    private static JavaMethod unsubscribeFld_31;
    
    /// <summary>
    /// A static constructor runs once, before the first instance is made or static member is used.
    /// Every method handle therefore exists before any wrapper method can call it. Registration
    /// must come first because each JavaMethod is bound to _cmj_theClass. The null last argument
    /// leaves empty the slot that MessageListenerImpl fills with a callback type.
    /// </summary>
    static XASessionImpl () {
         _cmj_theClass = JavaClass.RegisterClass (
             @"javax/jms/XASession",
             typeof(javax.jms.XASession),
             typeof(javax.jms.XASessionImpl),
             null);
        
        // Descriptors follow the JNI form: argument types in parentheses, then the return type.
        // Here there are no arguments and the return is a javax.jms.Session reference.
        getSessionFld_0 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.Session),
            "getSession",
            "()Ljavax/jms/Session;", false, false);
        

        getXAResourceFld_1 = new JavaMethod (_cmj_theClass,
            typeof(javax.transaction.xa.XAResource),
            "getXAResource",
            "()Ljavax/transaction/xa/XAResource;", false, false);
        

        // In a JNI descriptor "Z" is a Java boolean, so the result comes back through CallBool,
        // not CallObject.
        getTransactedFld_2 = new JavaMethod (_cmj_theClass,
            typeof(bool),
            "getTransacted",
            "()Z", false, false);
        

        commitFld_3 = new JavaMethod (_cmj_theClass,
            typeof(void),
            "commit",
            "()V", false, false);
        

        rollbackFld_4 = new JavaMethod (_cmj_theClass,
            typeof(void),
            "rollback",
            "()V", false, false);
        

        createBytesMessageFld_5 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.BytesMessage),
            "createBytesMessage",
            "()Ljavax/jms/BytesMessage;", false, false);
        

        createMapMessageFld_6 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.MapMessage),
            "createMapMessage",
            "()Ljavax/jms/MapMessage;", false, false);
        

        createMessageFld_7 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.Message),
            "createMessage",
            "()Ljavax/jms/Message;", false, false);
        

        createObjectMessageFld_8 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.ObjectMessage),
            "createObjectMessage",
            "()Ljavax/jms/ObjectMessage;", false, false);
        

        // Chosen over createObjectMessageFld_8 only by this descriptor, which takes one
        // java.io.Serializable argument. The wrapper overload with a parameter must use this
        // field.
        createObjectMessageFld_9 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.ObjectMessage),
            "createObjectMessage",
            "(Ljava/io/Serializable;)Ljavax/jms/ObjectMessage;", false, false);
        

        createStreamMessageFld_10 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.StreamMessage),
            "createStreamMessage",
            "()Ljavax/jms/StreamMessage;", false, false);
        

        createTextMessageFld_11 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.TextMessage),
            "createTextMessage",
            "()Ljavax/jms/TextMessage;", false, false);
        

        // String-argument overload of createTextMessage. The plain Java String in the descriptor
        // is why the wrapper passes text without an explicit type.
        createTextMessageFld_12 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.TextMessage),
            "createTextMessage",
            "(Ljava/lang/String;)Ljavax/jms/TextMessage;", false, false);
        

        // "I" is a Java int. It is read through CallInt and returned to .NET as an int.
        getAcknowledgeModeFld_13 = new JavaMethod (_cmj_theClass,
            typeof(int),
            "getAcknowledgeMode",
            "()I", false, false);
        

        closeFld_14 = new JavaMethod (_cmj_theClass,
            typeof(void),
            "close",
            "()V", false, false);
        

        recoverFld_15 = new JavaMethod (_cmj_theClass,
            typeof(void),
            "recover",
            "()V", false, false);
        

        getMessageListenerFld_16 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.MessageListener),
            "getMessageListener",
            "()Ljavax/jms/MessageListener;", false, false);
        

        // "V" marks a void return. The single MessageListener argument is passed straight to
        // CallVoid, not through a jvalue array.
        setMessageListenerFld_17 = new JavaMethod (_cmj_theClass,
            typeof(void),
            "setMessageListener",
            "(Ljavax/jms/MessageListener;)V", false, false);
        

        runFld_18 = new JavaMethod (_cmj_theClass,
            typeof(void),
            "run",
            "()V", false, false);
        

        createProducerFld_19 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.MessageProducer),
            "createProducer",
            "(Ljavax/jms/Destination;)Ljavax/jms/MessageProducer;", false, false);
        

        createConsumerFld_20 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.MessageConsumer),
            "createConsumer",
            "(Ljavax/jms/Destination;)Ljavax/jms/MessageConsumer;", false, false);
        

        // Worked reading: Destination and String arguments return a MessageConsumer. This matches
        // the two-parameter createConsumer overload.
        createConsumerFld_21 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.MessageConsumer),
            "createConsumer",
            "(Ljavax/jms/Destination;Ljava/lang/String;)Ljavax/jms/MessageConsumer;", false, false);
        

        // Adds a trailing "Z" (boolean) to the previous descriptor. The three-argument wrapper
        // must supply destination, selector and flag in exactly this order.
        createConsumerFld_22 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.MessageConsumer),
            "createConsumer",
            "(Ljavax/jms/Destination;Ljava/lang/String;Z)Ljavax/jms/MessageConsumer;", false, false);
        

        createQueueFld_23 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.Queue),
            "createQueue",
            "(Ljava/lang/String;)Ljavax/jms/Queue;", false, false);
        

        createTopicFld_24 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.Topic),
            "createTopic",
            "(Ljava/lang/String;)Ljavax/jms/Topic;", false, false);
        

        createDurableSubscriberFld_25 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.TopicSubscriber),
            "createDurableSubscriber",
            "(Ljavax/jms/Topic;Ljava/lang/String;)Ljavax/jms/TopicSubscriber;", false, false);
        

        // Four arguments in the order Topic, String, String, boolean. The wrapper's Add chain must
        // follow the same order or the Java side receives mismatched values.
        createDurableSubscriberFld_26 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.TopicSubscriber),
            "createDurableSubscriber",
            "(Ljavax/jms/Topic;Ljava/lang/String;Ljava/lang/String;Z)Ljavax/jms/TopicSubscriber;", false, false);
        

        createBrowserFld_27 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.QueueBrowser),
            "createBrowser",
            "(Ljavax/jms/Queue;)Ljavax/jms/QueueBrowser;", false, false);
        

        createBrowserFld_28 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.QueueBrowser),
            "createBrowser",
            "(Ljavax/jms/Queue;Ljava/lang/String;)Ljavax/jms/QueueBrowser;", false, false);
        

        createTemporaryQueueFld_29 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.TemporaryQueue),
            "createTemporaryQueue",
            "()Ljavax/jms/TemporaryQueue;", false, false);
        

        createTemporaryTopicFld_30 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.TemporaryTopic),
            "createTemporaryTopic",
            "()Ljavax/jms/TemporaryTopic;", false, false);
        

        // Takes a Java String and returns nothing. The wrapper passes the name directly to
        // CallVoid.
        unsubscribeFld_31 = new JavaMethod (_cmj_theClass,
            typeof(void),
            "unsubscribe",
            "(Ljava/lang/String;)V", false, false);
        
    }
    #endregion

    #region 'Impl' Constructor for Java type javax.jms.XASessionImpl. 
    /// <summary>
    /// Wraps an existing Java object handle. No Java constructor is invoked here.
    /// </summary>
    public XASessionImpl ( JNIHandle jobj ) : base (jobj) { 
    }
    
    /// <summary>
    /// Converts any proxy into an XASessionImpl view when its Java object is an XASession.
    /// Otherwise it returns null, so callers must check the result.
    /// </summary>
    public static XASessionImpl From (Object proxy) {
       // The explicit cast to JavaProxy throws InvalidCastException when proxy is a non-null
       // object of another .NET type. The result is then never null.
       if (_cmj_theClass.IsTypeOf ((JavaProxy)proxy))
           return new XASessionImpl (new JNIHandle (((JavaProxy)proxy).JObjectDuplicate));
        // Reached when the Java object is not an XASession. This is a mismatch between Java types,
        // not a failed cast.
        return null;
    }
    
    #region 'Impl' Methods for Java type javax.jms.XASessionImpl
    /// <summary>
    /// Object results are fetched with CallObject using the expected .NET type. They are then cast,
    /// so the cast target and the typeof argument must name the same interface.
    /// </summary>
    public javax.jms.Session getSession () {
        return (javax.jms.Session) getSessionFld_0.CallObject (this, typeof (javax.jms.Session), false);
    }

    public javax.transaction.xa.XAResource getXAResource () {
        return (javax.transaction.xa.XAResource) getXAResourceFld_1.CallObject (this, typeof (javax.transaction.xa.XAResource), false);
    }

    /// <summary>
    /// Returns the Java boolean unchanged.
    /// </summary>
    public bool getTransacted () {
        return getTransactedFld_2.CallBool (this);
    }

    /// <summary>
    /// Commit, rollback, close, recover and run all take no arguments and return nothing, so each
    /// one is a single CallVoid on this proxy.
    /// </summary>
    public void commit () {
        commitFld_3.CallVoid (this);
    }

    public void rollback () {
        rollbackFld_4.CallVoid (this);
    }

    public javax.jms.BytesMessage createBytesMessage () {
        return (javax.jms.BytesMessage) createBytesMessageFld_5.CallObject (this, typeof (javax.jms.BytesMessage), false);
    }

    public javax.jms.MapMessage createMapMessage () {
        return (javax.jms.MapMessage) createMapMessageFld_6.CallObject (this, typeof (javax.jms.MapMessage), false);
    }

    public javax.jms.Message createMessage () {
        return (javax.jms.Message) createMessageFld_7.CallObject (this, typeof (javax.jms.Message), false);
    }

    public javax.jms.ObjectMessage createObjectMessage () {
        return (javax.jms.ObjectMessage) createObjectMessageFld_8.CallObject (this, typeof (javax.jms.ObjectMessage), false);
    }

    /// <summary>
    /// Arguments are marshalled in three steps: size a jvalue array to the argument count, fill it
    /// with Add, and pass the JavaMethodArguments to CallObject.
    /// </summary>
    public javax.jms.ObjectMessage createObjectMessage (java.io.Serializable object_) {
        // The length must equal the number of Add calls, which is one here for the Serializable
        // argument.
        jvalue[] jargs = new jvalue[1];
        // The using statement evaluates the call and its return value first, then disposes
        // jniArgs, so the arguments stay valid for the whole Java call.
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( object_, typeof (java.io.Serializable))) 
        return (javax.jms.ObjectMessage) createObjectMessageFld_9.CallObject (this, typeof (javax.jms.ObjectMessage), false, jniArgs);
    }

    public javax.jms.StreamMessage createStreamMessage () {
        return (javax.jms.StreamMessage) createStreamMessageFld_10.CallObject (this, typeof (javax.jms.StreamMessage), false);
    }

    public javax.jms.TextMessage createTextMessage () {
        return (javax.jms.TextMessage) createTextMessageFld_11.CallObject (this, typeof (javax.jms.TextMessage), false);
    }

    public javax.jms.TextMessage createTextMessage (string text) {
        jvalue[] jargs = new jvalue[1];
        // A .NET string is added without a type argument, unlike object arguments, which name
        // their Java interface type.
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( text)) 
        return (javax.jms.TextMessage) createTextMessageFld_12.CallObject (this, typeof (javax.jms.TextMessage), false, jniArgs);
    }

    /// <summary>
    /// The Java int acknowledgement mode is returned as is, with no mapping to a .NET enum.
    /// </summary>
    public int getAcknowledgeMode () {
        return getAcknowledgeModeFld_13.CallInt (this);
    }

    public void close () {
        closeFld_14.CallVoid (this);
    }

    public void recover () {
        recoverFld_15.CallVoid (this);
    }

    public javax.jms.MessageListener getMessageListener () {
        return (javax.jms.MessageListener) getMessageListenerFld_16.CallObject (this, typeof (javax.jms.MessageListener), false);
    }

    /// <summary>
    /// The listener goes to Java as a MessageListener reference. A MessageListenerImpl or another
    /// proxy implementing that interface fits here.
    /// </summary>
    public void setMessageListener (javax.jms.MessageListener listener) {
        setMessageListenerFld_17.CallVoid (this, listener, typeof (javax.jms.MessageListener));
    }

    /// <summary>
    /// Invokes the Java session's run method on the calling thread through the bridge.
    /// </summary>
    public void run () {
        runFld_18.CallVoid (this);
    }

    /// <summary>
    /// The destination is typed as javax.jms.Destination, so a Queue or Topic proxy can be passed.
    /// The Java method receives it under the declared interface type.
    /// </summary>
    public javax.jms.MessageProducer createProducer (javax.jms.Destination destination) {
        jvalue[] jargs = new jvalue[1];
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( destination, typeof (javax.jms.Destination))) 
        return (javax.jms.MessageProducer) createProducerFld_19.CallObject (this, typeof (javax.jms.MessageProducer), false, jniArgs);
    }

    public javax.jms.MessageConsumer createConsumer (javax.jms.Destination destination) {
        jvalue[] jargs = new jvalue[1];
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( destination, typeof (javax.jms.Destination))) 
        return (javax.jms.MessageConsumer) createConsumerFld_20.CallObject (this, typeof (javax.jms.MessageConsumer), false, jniArgs);
    }

    /// <summary>
    /// Two-slot array for destination and selector. The Add order matches createConsumerFld_21's
    /// descriptor.
    /// </summary>
    public javax.jms.MessageConsumer createConsumer (javax.jms.Destination destination, string messageSelector) {
        jvalue[] jargs = new jvalue[2];
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( destination, typeof (javax.jms.Destination)).Add ( messageSelector)) 
        return (javax.jms.MessageConsumer) createConsumerFld_21.CallObject (this, typeof (javax.jms.MessageConsumer), false, jniArgs);
    }

    /// <summary>
    /// Three slots. The bool NoLocal goes last, matching the trailing "Z" in createConsumerFld_22.
    /// </summary>
    public javax.jms.MessageConsumer createConsumer (javax.jms.Destination destination, string messageSelector, bool NoLocal) {
        jvalue[] jargs = new jvalue[3];
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( destination, typeof (javax.jms.Destination)).Add ( messageSelector).Add ( NoLocal)) 
        return (javax.jms.MessageConsumer) createConsumerFld_22.CallObject (this, typeof (javax.jms.MessageConsumer), false, jniArgs);
    }

    /// <summary>
    /// The queue name crosses as a Java String. The returned Queue proxy can then be passed to
    /// createProducer, createConsumer or createBrowser.
    /// </summary>
    public javax.jms.Queue createQueue (string queueName) {
        jvalue[] jargs = new jvalue[1];
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( queueName)) 
        return (javax.jms.Queue) createQueueFld_23.CallObject (this, typeof (javax.jms.Queue), false, jniArgs);
    }

    public javax.jms.Topic createTopic (string topicName) {
        jvalue[] jargs = new jvalue[1];
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( topicName)) 
        return (javax.jms.Topic) createTopicFld_24.CallObject (this, typeof (javax.jms.Topic), false, jniArgs);
    }

    /// <summary>
    /// Durable subscriber by topic and subscription name. The same name is what unsubscribe later
    /// takes.
    /// </summary>
    public javax.jms.TopicSubscriber createDurableSubscriber (javax.jms.Topic topic, string name) {
        jvalue[] jargs = new jvalue[2];
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( topic, typeof (javax.jms.Topic)).Add ( name)) 
        return (javax.jms.TopicSubscriber) createDurableSubscriberFld_25.CallObject (this, typeof (javax.jms.TopicSubscriber), false, jniArgs);
    }

    /// <summary>
    /// Array length four matches the four Adds: topic, name, selector, noLocal, in descriptor
    /// order.
    /// </summary>
    public javax.jms.TopicSubscriber createDurableSubscriber (javax.jms.Topic topic, string name, string messageSelector, bool noLocal) {
        jvalue[] jargs = new jvalue[4];
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( topic, typeof (javax.jms.Topic)).Add ( name).Add ( messageSelector).Add ( noLocal)) 
        return (javax.jms.TopicSubscriber) createDurableSubscriberFld_26.CallObject (this, typeof (javax.jms.TopicSubscriber), false, jniArgs);
    }

    public javax.jms.QueueBrowser createBrowser (javax.jms.Queue queue) {
        jvalue[] jargs = new jvalue[1];
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( queue, typeof (javax.jms.Queue))) 
        return (javax.jms.QueueBrowser) createBrowserFld_27.CallObject (this, typeof (javax.jms.QueueBrowser), false, jniArgs);
    }

    /// <summary>
    /// Selector overload. The queue is added with its Queue type, and the selector is added as a
    /// plain string.
    /// </summary>
    public javax.jms.QueueBrowser createBrowser (javax.jms.Queue queue, string messageSelector) {
        jvalue[] jargs = new jvalue[2];
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( queue, typeof (javax.jms.Queue)).Add ( messageSelector)) 
        return (javax.jms.QueueBrowser) createBrowserFld_28.CallObject (this, typeof (javax.jms.QueueBrowser), false, jniArgs);
    }

    /// <summary>
    /// Temporary queues and topics take no arguments and return proxies typed as TemporaryQueue and
    /// TemporaryTopic.
    /// </summary>
    public javax.jms.TemporaryQueue createTemporaryQueue () {
        return (javax.jms.TemporaryQueue) createTemporaryQueueFld_29.CallObject (this, typeof (javax.jms.TemporaryQueue), false);
    }

    public javax.jms.TemporaryTopic createTemporaryTopic () {
        return (javax.jms.TemporaryTopic) createTemporaryTopicFld_30.CallObject (this, typeof (javax.jms.TemporaryTopic), false);
    }

    /// <summary>
    /// Passes the subscription name straight to CallVoid without a jvalue array, like
    /// setMessageListener.
    /// </summary>
    public void unsubscribe (string name) {
        unsubscribeFld_31.CallVoid (this, name);
    }

    #endregion
    #endregion
    
}

} // end namespace javax.jms
namespace javax.jms {

/// <summary>
/// Implementation of .NET interface for Java type javax.jms.TopicRequestor.
/// </summary>

[ClassInterface (ClassInterfaceType.AutoDual), Guid ("dea2c228-4e4b-4734-9a52-ff2784a96fba"),
 JuggerNETProxyType(
    IsLeafType=true,
    CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.TopicRequestor")]
public class TopicRequestor : java.lang.Object {
    #region Java Method Id initializations.
    
    /// <summary>
    /// Separate static state from XASessionImpl. Each proxy class keeps its own class handle and
    /// method handles.
    /// </summary>
    private static JavaClass _cmj_theClass;
    private static JavaMethod TopicRequestorFld_0;
    private static JavaMethod requestFld_1;
    private static JavaMethod closeFld_2;
    
    /// <summary>
    /// Registered with only the Java name and one .NET type. This class proxies a concrete Java
    /// class, not an interface plus Impl pair.
    /// </summary>
    static TopicRequestor () {
         _cmj_theClass = JavaClass.RegisterClass (
             @"javax/jms/TopicRequestor",
             typeof(javax.jms.TopicRequestor));
        
        // "<init>" is the JNI name for a Java constructor. This handle builds a new TopicRequestor
        // from a TopicSession and a Topic.
        TopicRequestorFld_0 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.TopicRequestor),
            "<init>",
            "(Ljavax/jms/TopicSession;Ljavax/jms/Topic;)V", false, false);
        

        // Takes a Message and returns a Message, which is the reply to the request.
        requestFld_1 = new JavaMethod (_cmj_theClass,
            typeof(javax.jms.Message),
            "request",
            "(Ljavax/jms/Message;)Ljavax/jms/Message;", false, false);
        

        closeFld_2 = new JavaMethod (_cmj_theClass,
            typeof(void),
            "close",
            "()V", false, false);
        
    }
    #endregion

    #region 'Jugger.NET' Constructor for Java type javax.jms.TopicRequestor.
    /// <summary>
    /// Wraps an existing Java TopicRequestor handle without building a new Java object.
    /// </summary>
    public TopicRequestor ( JNIHandle jobj ) : base (jobj) { }
    #endregion

    #region Constructor for Java type javax.jms.TopicRequestor.
    /// <summary>
    /// Starts the proxy with JNIHandle.NULL because no Java object exists yet. The constructor call
    /// below supplies one.
    /// </summary>
    public TopicRequestor (javax.jms.TopicSession session, javax.jms.Topic topic) : base (JNIHandle.NULL)  {
        jvalue[] jargs = new jvalue[2];
        // The session and topic are added in the order the "<init>" descriptor lists them:
        // TopicSession first, then Topic.
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( session, typeof (javax.jms.TopicSession)).Add ( topic, typeof (javax.jms.Topic))) { 
 // Stores the new Java object's handle in the base proxy. Until this assignment, calls on this
 // proxy have no Java object behind them.
 base.JObject = (long) TopicRequestorFld_0.CallObject (this, jniArgs);
        } // end using
    }
    
    #endregion
    
    #region Methods for Java type javax.jms.TopicRequestor
    /// <summary>
    /// Sends the message through the Java requestor and returns its result cast to
    /// javax.jms.Message.
    /// </summary>
    public javax.jms.Message request (javax.jms.Message message) {
        jvalue[] jargs = new jvalue[1];
        using (JavaMethodArguments jniArgs = new JavaMethodArguments (jargs).Add ( message, typeof (javax.jms.Message))) 
        return (javax.jms.Message) requestFld_1.CallObject (this, typeof (javax.jms.Message), false, jniArgs);
    }

    /// <summary>
    /// Forwards to the Java requestor's close. It does not release the .NET proxy itself.
    /// </summary>
    public void close () {
        closeFld_2.CallVoid (this);
    }

    #endregion
    
}

} // end namespace javax.jms
namespace javax.jms {

/// <summary>
/// Stub implementation of Java methods for javax.jms.MessageListenerImpl.
/// </summary>
[JuggerNETProxyType (
    IsLeafType=true,
    CodegenVersion="3.3.13.2612")]
public class MessageListenerImpl : JuggerNETProxyObject , MessageListener {
    #region Java Method Id initializations.
    
    /// <summary>
    /// Class and method handles for the Java MessageListener interface, shared by all
    /// MessageListenerImpl instances.
    /// </summary>
    private static JavaClass _cmj_theClass;
    private static JavaMethod onMessageFld_0;
    
    static MessageListenerImpl () {
         // Besides the interface and Impl types, this registration passes MessageListenerCB. That
         // is the callback type the bridge associates with javax/jms/MessageListener, where
         // XASession passes null.
         _cmj_theClass = JavaClass.RegisterClass (
             @"javax/jms/MessageListener",
             typeof(javax.jms.MessageListener),
             typeof(javax.jms.MessageListenerImpl),
             typeof(javax.jms.MessageListenerCB));
        
        // The single listener method takes a Message and returns void.
        onMessageFld_0 = new JavaMethod (_cmj_theClass,
            typeof(void),
            "onMessage",
            "(Ljavax/jms/Message;)V", false, false);
        
    }
    #endregion

    #region 'Impl' Constructor for Java type javax.jms.MessageListenerImpl. 
    public MessageListenerImpl ( JNIHandle jobj ) : base (jobj) { 
    }
    
    /// <summary>
    /// Same conversion rule as XASessionImpl.From: a view over a proxy whose Java object is a
    /// MessageListener, otherwise null.
    /// </summary>
    public static MessageListenerImpl From (Object proxy) {
       if (_cmj_theClass.IsTypeOf ((JavaProxy)proxy))
           return new MessageListenerImpl (new JNIHandle (((JavaProxy)proxy).JObjectDuplicate));
        return null;
    }
    
    #region 'Impl' Methods for Java type javax.jms.MessageListenerImpl
    /// <summary>
    /// Calls onMessage on the wrapped Java listener with the message passed as a javax.jms.Message
    /// reference.
    /// </summary>
    public void onMessage (javax.jms.Message message) {
        onMessageFld_0.CallVoid (this, message, typeof (javax.jms.Message));
    }

    #endregion
    #endregion
    
}

} // end namespace javax.jms
