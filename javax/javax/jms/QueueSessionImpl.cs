/*
 * Exposes a Java JMS queue session to .NET by forwarding every call across the bridge to the Java
 * object this proxy wraps. The static constructor registers the Java interface name once and
 * resolves one method handle per Java overload, each keyed by method name and type descriptor.
 * Every public method then picks its handle, packs its arguments in descriptor order, makes the
 * call and casts the result to the matching .NET interface. The handles are static and shared by
 * all instances, and they are set before any instance method can run. From converts another proxy
 * into this type when its Java object qualifies.
 */
using System;
using System.Collections.Generic;
using Codemesh.JuggerNET;

namespace javax.jms
{
    /// <summary>
    /// Each instance holds one handle to a Java object and implements javax.jms.QueueSession by
    /// delegation. The class adds no instance fields; the handle goes to the base class through the
    /// constructor.
    /// </summary>
    [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class QueueSessionImpl : Codemesh.JuggerNET.JuggerNETProxyObject, javax.jms.QueueSession {
    
        /// <summary>
        /// Bridge-side class for the Java interface, registered once in the static constructor;
        /// every method handle below is resolved against it.
        /// </summary>
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
        /// <summary>
        /// One handle per Java method overload. The numeric suffix only keeps overloads apart, so
        /// createReceiverFld_1 and createReceiverFld_2 are two different Java methods told apart by
        /// their descriptors. Each public method must use the field whose descriptor matches its
        /// own parameter list.
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod createQueueFld_0;
        private static Codemesh.JuggerNET.JavaMethod createReceiverFld_1;
        private static Codemesh.JuggerNET.JavaMethod createReceiverFld_2;
        private static Codemesh.JuggerNET.JavaMethod createSenderFld_3;
        private static Codemesh.JuggerNET.JavaMethod createBrowserFld_4;
        private static Codemesh.JuggerNET.JavaMethod createBrowserFld_5;
        private static Codemesh.JuggerNET.JavaMethod createTemporaryQueueFld_6;
        private static Codemesh.JuggerNET.JavaMethod createBytesMessageFld_7;
        private static Codemesh.JuggerNET.JavaMethod createMapMessageFld_8;
        private static Codemesh.JuggerNET.JavaMethod createMessageFld_9;
        private static Codemesh.JuggerNET.JavaMethod createObjectMessageFld_10;
        private static Codemesh.JuggerNET.JavaMethod createObjectMessageFld_11;
        private static Codemesh.JuggerNET.JavaMethod createStreamMessageFld_12;
        private static Codemesh.JuggerNET.JavaMethod createTextMessageFld_13;
        private static Codemesh.JuggerNET.JavaMethod createTextMessageFld_14;
        private static Codemesh.JuggerNET.JavaMethod getTransactedFld_15;
        private static Codemesh.JuggerNET.JavaMethod getAcknowledgeModeFld_16;
        private static Codemesh.JuggerNET.JavaMethod commitFld_17;
        private static Codemesh.JuggerNET.JavaMethod rollbackFld_18;
        private static Codemesh.JuggerNET.JavaMethod closeFld_19;
        private static Codemesh.JuggerNET.JavaMethod recoverFld_20;
        private static Codemesh.JuggerNET.JavaMethod getMessageListenerFld_21;
        private static Codemesh.JuggerNET.JavaMethod setMessageListenerFld_22;
        private static Codemesh.JuggerNET.JavaMethod runFld_23;
        private static Codemesh.JuggerNET.JavaMethod createProducerFld_24;
        private static Codemesh.JuggerNET.JavaMethod createConsumerFld_25;
        private static Codemesh.JuggerNET.JavaMethod createConsumerFld_26;
        private static Codemesh.JuggerNET.JavaMethod createConsumerFld_27;
        private static Codemesh.JuggerNET.JavaMethod createTopicFld_28;
        private static Codemesh.JuggerNET.JavaMethod createDurableSubscriberFld_29;
        private static Codemesh.JuggerNET.JavaMethod createDurableSubscriberFld_30;
        private static Codemesh.JuggerNET.JavaMethod createTemporaryTopicFld_31;
        private static Codemesh.JuggerNET.JavaMethod unsubscribeFld_32;

        /// <summary>
        /// Runs once, before the first instance is created or any static member is used, so every
        /// handle is ready before any call. RegisterClass ties the slash-separated Java name to
        /// both the .NET interface and this implementation type; its last argument is passed as
        /// null.
        /// </summary>
        static QueueSessionImpl() {
            _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/QueueSession", typeof(javax.jms.QueueSession), typeof(javax.jms.QueueSessionImpl), null);
            // Descriptors use the JVM format: the part in parentheses lists the parameter types
            // and the rest is the return type. For example, (Ljava/lang/String;)Ljavax/jms/Queue;
            // takes one String and returns a Queue. The .NET type given second is the type the
            // result is converted to.
            createQueueFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Queue), "createQueue", "(Ljava/lang/String;)Ljavax/jms/Queue;", false, false);
            createReceiverFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.QueueReceiver), "createReceiver", "(Ljavax/jms/Queue;)Ljavax/jms/QueueReceiver;", false, false);
            // Same name as the line above; only the descriptor, with its added String selector,
            // selects the two-argument overload.
            createReceiverFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.QueueReceiver), "createReceiver", "(Ljavax/jms/Queue;Ljava/lang/String;)Ljavax/jms/QueueReceiver;", false, false);
            createSenderFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.QueueSender), "createSender", "(Ljavax/jms/Queue;)Ljavax/jms/QueueSender;", false, false);
            createBrowserFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.QueueBrowser), "createBrowser", "(Ljavax/jms/Queue;)Ljavax/jms/QueueBrowser;", false, false);
            createBrowserFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.QueueBrowser), "createBrowser", "(Ljavax/jms/Queue;Ljava/lang/String;)Ljavax/jms/QueueBrowser;", false, false);
            createTemporaryQueueFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TemporaryQueue), "createTemporaryQueue", "()Ljavax/jms/TemporaryQueue;", false, false);
            createBytesMessageFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.BytesMessage), "createBytesMessage", "()Ljavax/jms/BytesMessage;", false, false);
            createMapMessageFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MapMessage), "createMapMessage", "()Ljavax/jms/MapMessage;", false, false);
            createMessageFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Message), "createMessage", "()Ljavax/jms/Message;", false, false);
            createObjectMessageFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.ObjectMessage), "createObjectMessage", "()Ljavax/jms/ObjectMessage;", false, false);
            createObjectMessageFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.ObjectMessage), "createObjectMessage", "(Ljava/io/Serializable;)Ljavax/jms/ObjectMessage;", false, false);
            createStreamMessageFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.StreamMessage), "createStreamMessage", "()Ljavax/jms/StreamMessage;", false, false);
            createTextMessageFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TextMessage), "createTextMessage", "()Ljavax/jms/TextMessage;", false, false);
            createTextMessageFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TextMessage), "createTextMessage", "(Ljava/lang/String;)Ljavax/jms/TextMessage;", false, false);
            getTransactedFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "getTransacted", "()Z", false, false);
            getAcknowledgeModeFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getAcknowledgeMode", "()I", false, false);
            commitFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "commit", "()V", false, false);
            rollbackFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "rollback", "()V", false, false);
            closeFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
            recoverFld_20 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "recover", "()V", false, false);
            getMessageListenerFld_21 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MessageListener), "getMessageListener", "()Ljavax/jms/MessageListener;", false, false);
            setMessageListenerFld_22 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setMessageListener", "(Ljavax/jms/MessageListener;)V", false, false);
            runFld_23 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "run", "()V", false, false);
            // The generic producer, consumer, topic and durable-subscriber methods are resolved
            // against the same QueueSession class, so calls to them reach whatever the Java object
            // does for those methods.
            createProducerFld_24 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MessageProducer), "createProducer", "(Ljavax/jms/Destination;)Ljavax/jms/MessageProducer;", false, false);
            createConsumerFld_25 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MessageConsumer), "createConsumer", "(Ljavax/jms/Destination;)Ljavax/jms/MessageConsumer;", false, false);
            createConsumerFld_26 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MessageConsumer), "createConsumer", "(Ljavax/jms/Destination;Ljava/lang/String;)Ljavax/jms/MessageConsumer;", false, false);
            // The Z at the end of the parameter list is the boolean flag that Add(NoLocal)
            // supplies in the three-argument createConsumer.
            createConsumerFld_27 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MessageConsumer), "createConsumer", "(Ljavax/jms/Destination;Ljava/lang/String;Z)Ljavax/jms/MessageConsumer;", false, false);
            createTopicFld_28 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Topic), "createTopic", "(Ljava/lang/String;)Ljavax/jms/Topic;", false, false);
            createDurableSubscriberFld_29 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TopicSubscriber), "createDurableSubscriber", "(Ljavax/jms/Topic;Ljava/lang/String;)Ljavax/jms/TopicSubscriber;", false, false);
            createDurableSubscriberFld_30 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TopicSubscriber), "createDurableSubscriber", "(Ljavax/jms/Topic;Ljava/lang/String;Ljava/lang/String;Z)Ljavax/jms/TopicSubscriber;", false, false);
            createTemporaryTopicFld_31 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TemporaryTopic), "createTemporaryTopic", "()Ljavax/jms/TemporaryTopic;", false, false);
            unsubscribeFld_32 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "unsubscribe", "(Ljava/lang/String;)V", false, false);
        }
    
        /// <summary>
        /// Wraps an existing Java reference by passing the handle straight to the base proxy.
        /// Unlike From, it makes no check that the object is a QueueSession.
        /// </summary>
        public QueueSessionImpl(Codemesh.JuggerNET.JNIHandle jobj) : base(jobj){}
    
        /// <summary>
        /// Returns a QueueSessionImpl when IsTypeOf reports that the proxy's Java object is a
        /// QueueSession, and null otherwise. The result is a new proxy built on the handle taken
        /// from JObjectDuplicate, separate from the argument object. An argument that is not a
        /// JavaProxy makes the cast throw InvalidCastException before any check runs.
        /// </summary>
        public static javax.jms.QueueSessionImpl From(object proxy) {
            if( _cmj_theClass.IsTypeOf((JavaProxy)proxy) )
                return new QueueSessionImpl(new Codemesh.JuggerNET.JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
            else
                return null;
        }
    
        /// <summary>
        /// Every method with parameters follows this pattern. It sizes a jvalue buffer to the Java
        /// parameter count, fills it with chained Add calls in descriptor order and hands it to
        /// CallObject. The using block disposes the argument holder after the call has returned and
        /// the result has been cast. Strings are added without a type, while Java reference
        /// parameters carry their declared interface type.
        /// </summary>
        public javax.jms.Queue createQueue(string queueName) {
            jvalue[] jargs_ = new jvalue[1];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)queueName) ) {
            return (javax.jms.Queue)createQueueFld_0.CallObject(this, typeof(javax.jms.Queue), false, jargsHolder_);}
        }
    
        /// <summary>
        /// The typeof(javax.jms.Queue) passed with the argument names the Java parameter type,
        /// matching Ljavax/jms/Queue; in the descriptor.
        /// </summary>
        public javax.jms.QueueReceiver createReceiver(javax.jms.Queue queue) {
            jvalue[] jargs_ = new jvalue[1];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)queue, typeof(javax.jms.Queue)) ) {
            return (javax.jms.QueueReceiver)createReceiverFld_1.CallObject(this, typeof(javax.jms.QueueReceiver), false, jargsHolder_);}
        }
    
        /// <summary>
        /// Example: createReceiver(q, sel) builds a two-slot buffer with q in slot 0 and sel in
        /// slot 1, the order of (Ljavax/jms/Queue;Ljava/lang/String;). Swapping the Add calls would
        /// put each argument in the wrong slot.
        /// </summary>
        public javax.jms.QueueReceiver createReceiver(javax.jms.Queue queue, string messageSelector) {
            jvalue[] jargs_ = new jvalue[2];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)queue, typeof(javax.jms.Queue)).Add((object)messageSelector) ) {
            return (javax.jms.QueueReceiver)createReceiverFld_2.CallObject(this, typeof(javax.jms.QueueReceiver), false, jargsHolder_);}
        }
    
        public javax.jms.QueueSender createSender(javax.jms.Queue queue) {
            jvalue[] jargs_ = new jvalue[1];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)queue, typeof(javax.jms.Queue)) ) {
            return (javax.jms.QueueSender)createSenderFld_3.CallObject(this, typeof(javax.jms.QueueSender), false, jargsHolder_);}
        }
    
        public javax.jms.QueueBrowser createBrowser(javax.jms.Queue queue) {
            jvalue[] jargs_ = new jvalue[1];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)queue, typeof(javax.jms.Queue)) ) {
            return (javax.jms.QueueBrowser)createBrowserFld_4.CallObject(this, typeof(javax.jms.QueueBrowser), false, jargsHolder_);}
        }
    
        public javax.jms.QueueBrowser createBrowser(javax.jms.Queue queue, string messageSelector) {
            jvalue[] jargs_ = new jvalue[2];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)queue, typeof(javax.jms.Queue)).Add((object)messageSelector) ) {
            return (javax.jms.QueueBrowser)createBrowserFld_5.CallObject(this, typeof(javax.jms.QueueBrowser), false, jargsHolder_);}
        }
    
        /// <summary>
        /// Methods without parameters call CallObject with no argument holder, so no buffer is
        /// allocated.
        /// </summary>
        public javax.jms.TemporaryQueue createTemporaryQueue() {
            return (javax.jms.TemporaryQueue)createTemporaryQueueFld_6.CallObject(this, typeof(javax.jms.TemporaryQueue), false);
        }
    
        public javax.jms.BytesMessage createBytesMessage() {
            return (javax.jms.BytesMessage)createBytesMessageFld_7.CallObject(this, typeof(javax.jms.BytesMessage), false);
        }
    
        public javax.jms.MapMessage createMapMessage() {
            return (javax.jms.MapMessage)createMapMessageFld_8.CallObject(this, typeof(javax.jms.MapMessage), false);
        }
    
        public javax.jms.Message createMessage() {
            return (javax.jms.Message)createMessageFld_9.CallObject(this, typeof(javax.jms.Message), false);
        }
    
        public javax.jms.ObjectMessage createObjectMessage() {
            return (javax.jms.ObjectMessage)createObjectMessageFld_10.CallObject(this, typeof(javax.jms.ObjectMessage), false);
        }
    
        /// <summary>
        /// Unlike the parameterless overload above, this one uses createObjectMessageFld_11, whose
        /// descriptor takes a java.io.Serializable, so the argument is added with that interface
        /// type.
        /// </summary>
        public javax.jms.ObjectMessage createObjectMessage(java.io.Serializable object_) {
            jvalue[] jargs_ = new jvalue[1];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)object_, typeof(java.io.Serializable)) ) {
            return (javax.jms.ObjectMessage)createObjectMessageFld_11.CallObject(this, typeof(javax.jms.ObjectMessage), false, jargsHolder_);}
        }
    
        public javax.jms.StreamMessage createStreamMessage() {
            return (javax.jms.StreamMessage)createStreamMessageFld_12.CallObject(this, typeof(javax.jms.StreamMessage), false);
        }
    
        public javax.jms.TextMessage createTextMessage() {
            return (javax.jms.TextMessage)createTextMessageFld_13.CallObject(this, typeof(javax.jms.TextMessage), false);
        }
    
        public javax.jms.TextMessage createTextMessage(string text) {
            jvalue[] jargs_ = new jvalue[1];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)text) ) {
            return (javax.jms.TextMessage)createTextMessageFld_14.CallObject(this, typeof(javax.jms.TextMessage), false, jargsHolder_);}
        }
    
        /// <summary>
        /// The Java boolean comes back through CallBool as a .NET bool, so primitive results need
        /// no cast.
        /// </summary>
        public bool getTransacted() {
            return getTransactedFld_15.CallBool(this);
        }
    
        /// <summary>
        /// Returns the Java int unchanged; what each value means is decided by the Java object.
        /// </summary>
        public int getAcknowledgeMode() {
            return getAcknowledgeModeFld_16.CallInt(this);
        }
    
        /// <summary>
        /// commit, rollback, close, recover and run each forward a parameterless void call. Any
        /// effect on the session happens entirely in the Java object.
        /// </summary>
        public void commit() {
            commitFld_17.CallVoid(this);
        }
    
        public void rollback() {
            rollbackFld_18.CallVoid(this);
        }
    
        public void close() {
            closeFld_19.CallVoid(this);
        }
    
        public void recover() {
            recoverFld_20.CallVoid(this);
        }
    
        public javax.jms.MessageListener getMessageListener() {
            return (javax.jms.MessageListener)getMessageListenerFld_21.CallObject(this, typeof(javax.jms.MessageListener), false);
        }
    
        /// <summary>
        /// The single argument goes directly to CallVoid with its declared interface type, instead
        /// of through a JavaMethodArguments holder.
        /// </summary>
        public void setMessageListener(javax.jms.MessageListener listener) {
            setMessageListenerFld_22.CallVoid(this, (object)listener, typeof(javax.jms.MessageListener));
        }
    
        public void run() {
            runFld_23.CallVoid(this);
        }
    
        public javax.jms.MessageProducer createProducer(javax.jms.Destination destination) {
            jvalue[] jargs_ = new jvalue[1];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)destination, typeof(javax.jms.Destination)) ) {
            return (javax.jms.MessageProducer)createProducerFld_24.CallObject(this, typeof(javax.jms.MessageProducer), false, jargsHolder_);}
        }
    
        public javax.jms.MessageConsumer createConsumer(javax.jms.Destination destination) {
            jvalue[] jargs_ = new jvalue[1];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)destination, typeof(javax.jms.Destination)) ) {
            return (javax.jms.MessageConsumer)createConsumerFld_25.CallObject(this, typeof(javax.jms.MessageConsumer), false, jargsHolder_);}
        }
    
        public javax.jms.MessageConsumer createConsumer(javax.jms.Destination destination, string messageSelector) {
            jvalue[] jargs_ = new jvalue[2];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)destination, typeof(javax.jms.Destination)).Add((object)messageSelector) ) {
            return (javax.jms.MessageConsumer)createConsumerFld_26.CallObject(this, typeof(javax.jms.MessageConsumer), false, jargsHolder_);}
        }
    
        /// <summary>
        /// NoLocal goes through the bool overload of Add and fills slot 2, matching the trailing Z
        /// in the descriptor of createConsumerFld_27.
        /// </summary>
        public javax.jms.MessageConsumer createConsumer(javax.jms.Destination destination, string messageSelector, bool NoLocal) {
            jvalue[] jargs_ = new jvalue[3];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)destination, typeof(javax.jms.Destination)).Add((object)messageSelector).Add(NoLocal) ) {
            return (javax.jms.MessageConsumer)createConsumerFld_27.CallObject(this, typeof(javax.jms.MessageConsumer), false, jargsHolder_);}
        }
    
        public javax.jms.Topic createTopic(string topicName) {
            jvalue[] jargs_ = new jvalue[1];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)topicName) ) {
            return (javax.jms.Topic)createTopicFld_28.CallObject(this, typeof(javax.jms.Topic), false, jargsHolder_);}
        }
    
        public javax.jms.TopicSubscriber createDurableSubscriber(javax.jms.Topic topic, string name) {
            jvalue[] jargs_ = new jvalue[2];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)topic, typeof(javax.jms.Topic)).Add((object)name) ) {
            return (javax.jms.TopicSubscriber)createDurableSubscriberFld_29.CallObject(this, typeof(javax.jms.TopicSubscriber), false, jargsHolder_);}
        }
    
        /// <summary>
        /// Four slots in descriptor order: topic, name, messageSelector, then noLocal as a boolean.
        /// </summary>
        public javax.jms.TopicSubscriber createDurableSubscriber(javax.jms.Topic topic, string name, string messageSelector, bool noLocal) {
            jvalue[] jargs_ = new jvalue[4];
            using( var jargsHolder_ = new JavaMethodArguments(jargs_).Add((object)topic, typeof(javax.jms.Topic)).Add((object)name).Add((object)messageSelector).Add(noLocal) ) {
            return (javax.jms.TopicSubscriber)createDurableSubscriberFld_30.CallObject(this, typeof(javax.jms.TopicSubscriber), false, jargsHolder_);}
        }
    
        public javax.jms.TemporaryTopic createTemporaryTopic() {
            return (javax.jms.TemporaryTopic)createTemporaryTopicFld_31.CallObject(this, typeof(javax.jms.TemporaryTopic), false);
        }
    
        /// <summary>
        /// Like setMessageListener, the string goes straight to CallVoid; the descriptor
        /// (Ljava/lang/String;)V expects one String and returns nothing.
        /// </summary>
        public void unsubscribe(string name) {
            unsubscribeFld_32.CallVoid(this, (object)name);
        }
    }
}
