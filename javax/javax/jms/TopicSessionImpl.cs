/*
 * Wraps a Java javax.jms.TopicSession object so .NET code can call it: every public method
 * forwards to the Java method of the same name through a JavaMethod descriptor and casts the
 * result to the matching .NET proxy interface. The static constructor registers the Java class
 * once and builds all the descriptors from it. They are shared by every instance and are ready
 * before any call. Instances hold only the JNI handle given to the constructor, either directly or
 * through From, which checks the Java type first. Methods with arguments pack them into a
 * fixed-size jvalue buffer in Java parameter order and dispose the argument wrapper when the call
 * ends.
 */
namespace javax.jms
{
    using System;
    using System.Collections;

    /// <summary>
    /// Marks the class for the JuggerNET runtime as the proxy for the Java type registered below.
    /// It implements TopicSession so callers can hold it through that interface.
    /// </summary>
    [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(CodegenVersion="3.3.13.2612", IsLeafType=true)]
    public class TopicSessionImpl : Codemesh.JuggerNET.JuggerNETProxyObject, TopicSession
    {

        /// <summary>
        /// Handle to the Java class javax/jms/TopicSession, assigned once in the static
        /// constructor. Every JavaMethod below is resolved against it, so it must be set before any
        /// of them.
        /// </summary>
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;

        /// <summary>
        /// There is one static descriptor per Java method overload, and the numeric suffix keeps
        /// overloads apart. For example createSubscriberFld_1 and createSubscriberFld_2 share a
        /// Java name but differ in signature. Each descriptor is used by exactly one public method
        /// below.
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod createTopicFld_0;

        private static Codemesh.JuggerNET.JavaMethod createSubscriberFld_1;

        private static Codemesh.JuggerNET.JavaMethod createSubscriberFld_2;

        private static Codemesh.JuggerNET.JavaMethod createDurableSubscriberFld_3;

        private static Codemesh.JuggerNET.JavaMethod createDurableSubscriberFld_4;

        private static Codemesh.JuggerNET.JavaMethod createPublisherFld_5;

        private static Codemesh.JuggerNET.JavaMethod createTemporaryTopicFld_6;

        private static Codemesh.JuggerNET.JavaMethod unsubscribeFld_7;

        private static Codemesh.JuggerNET.JavaMethod createBytesMessageFld_8;

        private static Codemesh.JuggerNET.JavaMethod createMapMessageFld_9;

        private static Codemesh.JuggerNET.JavaMethod createMessageFld_10;

        private static Codemesh.JuggerNET.JavaMethod createObjectMessageFld_11;

        private static Codemesh.JuggerNET.JavaMethod createObjectMessageFld_12;

        private static Codemesh.JuggerNET.JavaMethod createStreamMessageFld_13;

        private static Codemesh.JuggerNET.JavaMethod createTextMessageFld_14;

        private static Codemesh.JuggerNET.JavaMethod createTextMessageFld_15;

        private static Codemesh.JuggerNET.JavaMethod getTransactedFld_16;

        private static Codemesh.JuggerNET.JavaMethod getAcknowledgeModeFld_17;

        private static Codemesh.JuggerNET.JavaMethod commitFld_18;

        private static Codemesh.JuggerNET.JavaMethod rollbackFld_19;

        private static Codemesh.JuggerNET.JavaMethod closeFld_20;

        private static Codemesh.JuggerNET.JavaMethod recoverFld_21;

        private static Codemesh.JuggerNET.JavaMethod getMessageListenerFld_22;

        private static Codemesh.JuggerNET.JavaMethod setMessageListenerFld_23;

        private static Codemesh.JuggerNET.JavaMethod runFld_24;

        private static Codemesh.JuggerNET.JavaMethod createProducerFld_25;

        private static Codemesh.JuggerNET.JavaMethod createConsumerFld_26;

        private static Codemesh.JuggerNET.JavaMethod createConsumerFld_27;

        private static Codemesh.JuggerNET.JavaMethod createConsumerFld_28;

        private static Codemesh.JuggerNET.JavaMethod createQueueFld_29;

        private static Codemesh.JuggerNET.JavaMethod createBrowserFld_30;

        private static Codemesh.JuggerNET.JavaMethod createBrowserFld_31;

        private static Codemesh.JuggerNET.JavaMethod createTemporaryQueueFld_32;

        /// <summary>
        /// Runs once before the type is first used, so every descriptor is set before any instance
        /// method can run. Each descriptor pairs a Java method name with a JNI type signature, and
        /// the signature selects the overload. For example
        /// (Ljavax/jms/Topic;Ljava/lang/String;Z)Ljavax/jms/TopicSubscriber; takes a Topic, a
        /// String and a boolean (Z) and returns a TopicSubscriber, while a trailing V marks a void
        /// return. The name, signature and .NET return type given here must agree with the wrapper
        /// that uses the field.
        /// </summary>
        static TopicSessionImpl()
        {
            // Registers the Java class under both the TopicSession interface and this
            // implementation type. All the descriptors that follow are built from this result.
            _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/TopicSession", typeof(TopicSession), typeof(TopicSessionImpl), null);
            createTopicFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Topic), "createTopic", "(Ljava/lang/String;)Ljavax/jms/Topic;", false, false);
            createSubscriberFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TopicSubscriber), "createSubscriber", "(Ljavax/jms/Topic;)Ljavax/jms/TopicSubscriber;", false, false);
            // This overload's signature adds a selector String and a boolean. That is why
            // createSubscriber(topic, messageSelector, noLocal) uses this field and not
            // createSubscriberFld_1.
            createSubscriberFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TopicSubscriber), "createSubscriber", "(Ljavax/jms/Topic;Ljava/lang/String;Z)Ljavax/jms/TopicSubscriber;", false, false);
            createDurableSubscriberFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TopicSubscriber), "createDurableSubscriber", "(Ljavax/jms/Topic;Ljava/lang/String;)Ljavax/jms/TopicSubscriber;", false, false);
            createDurableSubscriberFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TopicSubscriber), "createDurableSubscriber", "(Ljavax/jms/Topic;Ljava/lang/String;Ljava/lang/String;Z)Ljavax/jms/TopicSubscriber;", false, false);
            createPublisherFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TopicPublisher), "createPublisher", "(Ljavax/jms/Topic;)Ljavax/jms/TopicPublisher;", false, false);
            createTemporaryTopicFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TemporaryTopic), "createTemporaryTopic", "()Ljavax/jms/TemporaryTopic;", false, false);
            unsubscribeFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "unsubscribe", "(Ljava/lang/String;)V", false, false);
            createBytesMessageFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(BytesMessage), "createBytesMessage", "()Ljavax/jms/BytesMessage;", false, false);
            createMapMessageFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(MapMessage), "createMapMessage", "()Ljavax/jms/MapMessage;", false, false);
            createMessageFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Message), "createMessage", "()Ljavax/jms/Message;", false, false);
            createObjectMessageFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(ObjectMessage), "createObjectMessage", "()Ljavax/jms/ObjectMessage;", false, false);
            // The Java parameter type is java.io.Serializable, so the matching wrapper passes
            // typeof(java.io.Serializable) when it adds its argument.
            createObjectMessageFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(ObjectMessage), "createObjectMessage", "(Ljava/io/Serializable;)Ljavax/jms/ObjectMessage;", false, false);
            createStreamMessageFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(StreamMessage), "createStreamMessage", "()Ljavax/jms/StreamMessage;", false, false);
            createTextMessageFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TextMessage), "createTextMessage", "()Ljavax/jms/TextMessage;", false, false);
            // Same Java name as createTextMessageFld_14, but this signature takes the initial text
            // as a String.
            createTextMessageFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TextMessage), "createTextMessage", "(Ljava/lang/String;)Ljavax/jms/TextMessage;", false, false);
            getTransactedFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "getTransacted", "()Z", false, false);
            getAcknowledgeModeFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getAcknowledgeMode", "()I", false, false);
            commitFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "commit", "()V", false, false);
            rollbackFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "rollback", "()V", false, false);
            closeFld_20 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
            recoverFld_21 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "recover", "()V", false, false);
            getMessageListenerFld_22 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(MessageListener), "getMessageListener", "()Ljavax/jms/MessageListener;", false, false);
            setMessageListenerFld_23 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setMessageListener", "(Ljavax/jms/MessageListener;)V", false, false);
            runFld_24 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "run", "()V", false, false);
            // From here on the signatures take the general Destination or Queue types rather than
            // Topic. The wrappers declare the same parameter types so that they match.
            createProducerFld_25 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(MessageProducer), "createProducer", "(Ljavax/jms/Destination;)Ljavax/jms/MessageProducer;", false, false);
            createConsumerFld_26 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(MessageConsumer), "createConsumer", "(Ljavax/jms/Destination;)Ljavax/jms/MessageConsumer;", false, false);
            createConsumerFld_27 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(MessageConsumer), "createConsumer", "(Ljavax/jms/Destination;Ljava/lang/String;)Ljavax/jms/MessageConsumer;", false, false);
            createConsumerFld_28 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(MessageConsumer), "createConsumer", "(Ljavax/jms/Destination;Ljava/lang/String;Z)Ljavax/jms/MessageConsumer;", false, false);
            createQueueFld_29 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Queue), "createQueue", "(Ljava/lang/String;)Ljavax/jms/Queue;", false, false);
            createBrowserFld_30 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(QueueBrowser), "createBrowser", "(Ljavax/jms/Queue;)Ljavax/jms/QueueBrowser;", false, false);
            createBrowserFld_31 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(QueueBrowser), "createBrowser", "(Ljavax/jms/Queue;Ljava/lang/String;)Ljavax/jms/QueueBrowser;", false, false);
            createTemporaryQueueFld_32 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(TemporaryQueue), "createTemporaryQueue", "()Ljavax/jms/TemporaryQueue;", false, false);
        }

        /// <summary>
        /// Wraps an existing Java object reference without making a Java call or checking its type.
        /// The handle must already refer to a TopicSession, which From verifies before it calls
        /// this constructor.
        /// </summary>
        public TopicSessionImpl(Codemesh.JuggerNET.JNIHandle jobj) : 
                base(jobj)
        {
        }

        /// <summary>
        /// Converts any proxy to this type when the underlying Java object is a TopicSession. The
        /// argument is cast to JavaProxy first, so a non-proxy object throws InvalidCastException
        /// instead of returning null. On a match, the result wraps the handle from JObjectDuplicate
        /// in a new JNIHandle rather than reusing the argument's own handle. On a mismatch it
        /// returns null, so callers must check the result before using it.
        /// </summary>
        public static TopicSessionImpl From(object proxy)
        {
            if (_cmj_theClass.IsTypeOf(((Codemesh.JuggerNET.JavaProxy)(proxy))))
            {
                return new TopicSessionImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy)(proxy)).JObjectDuplicate));
            }
            else
            {
                return null;
            }
        }


        /// <summary>
        /// Passes the topic name as the only argument to Java createTopic and casts the returned
        /// proxy to Topic.
        /// </summary>
        public Topic createTopic(
                    string topicName)
        {
            // The buffer length must equal the number of Java parameters, here one. Each Add call
            // fills the next slot in order.
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[1];
            // The using block disposes the argument wrapper once the call has returned or thrown.
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(topicName))
            {
                // typeof(Topic) names the expected result type, and the cast to Topic relies on
                // the returned object being that type.
                return ((Topic)(createTopicFld_0.CallObject(this, typeof(Topic), false, args)));
            }
        }

        public TopicSubscriber createSubscriber(
                    Topic topic)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[1];
            // Reference arguments are added together with their declared proxy type, here
            // typeof(Topic). Strings and booleans use the single-argument Add.
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(topic, typeof(Topic)))
            {
                return ((TopicSubscriber)(createSubscriberFld_1.CallObject(this, typeof(TopicSubscriber), false, args)));
            }
        }

        public TopicSubscriber createSubscriber(
                    Topic topic, 
                    string messageSelector, 
                    bool noLocal)
        {
            // Three slots for topic, selector and noLocal, added in the order of the Java
            // signature (Ljavax/jms/Topic;Ljava/lang/String;Z). Reordering the Add calls would
            // pass values to the wrong Java parameters.
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[3];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(topic, typeof(Topic)).Add(messageSelector).Add(noLocal))
            {
                return ((TopicSubscriber)(createSubscriberFld_2.CallObject(this, typeof(TopicSubscriber), false, args)));
            }
        }

        public TopicSubscriber createDurableSubscriber(
                    Topic topic, 
                    string name)
        {
            // Two slots: the topic first, then the subscription name.
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[2];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(topic, typeof(Topic)).Add(name))
            {
                return ((TopicSubscriber)(createDurableSubscriberFld_3.CallObject(this, typeof(TopicSubscriber), false, args)));
            }
        }

        public TopicSubscriber createDurableSubscriber(
                    Topic topic, 
                    string name, 
                    string messageSelector, 
                    bool noLocal)
        {
            // Four slots, filled as topic, name, messageSelector, noLocal to match
            // createDurableSubscriberFld_4. For example, a call with (t, "sub", "prio > 5", true)
            // fills slots 0 to 3 in exactly that order.
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[4];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(topic, typeof(Topic)).Add(name).Add(messageSelector).Add(noLocal))
            {
                return ((TopicSubscriber)(createDurableSubscriberFld_4.CallObject(this, typeof(TopicSubscriber), false, args)));
            }
        }

        public TopicPublisher createPublisher(
                    Topic topic)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(topic, typeof(Topic)))
            {
                return ((TopicPublisher)(createPublisherFld_5.CallObject(this, typeof(TopicPublisher), false, args)));
            }
        }

        /// <summary>
        /// Methods with no parameters skip the argument buffer and call the descriptor with only
        /// the target and the result type.
        /// </summary>
        public TemporaryTopic createTemporaryTopic()
        {
            return ((TemporaryTopic)(createTemporaryTopicFld_6.CallObject(this, typeof(TemporaryTopic), false)));
        }

        /// <summary>
        /// CallVoid takes the string argument directly, so this wrapper needs no jvalue buffer or
        /// using block.
        /// </summary>
        public void unsubscribe(
                    string name)
        {
            unsubscribeFld_7.CallVoid(this, name);
        }

        public BytesMessage createBytesMessage()
        {
            return ((BytesMessage)(createBytesMessageFld_8.CallObject(this, typeof(BytesMessage), false)));
        }

        public MapMessage createMapMessage()
        {
            return ((MapMessage)(createMapMessageFld_9.CallObject(this, typeof(MapMessage), false)));
        }

        public Message createMessage()
        {
            return ((Message)(createMessageFld_10.CallObject(this, typeof(Message), false)));
        }

        public ObjectMessage createObjectMessage()
        {
            return ((ObjectMessage)(createObjectMessageFld_11.CallObject(this, typeof(ObjectMessage), false)));
        }

        /// <summary>
        /// The parameter is named object_ because object is a C# keyword. It is added with
        /// typeof(java.io.Serializable) to match the Java parameter type.
        /// </summary>
        public ObjectMessage createObjectMessage(
                    java.io.Serializable object_)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(object_, typeof(java.io.Serializable)))
            {
                return ((ObjectMessage)(createObjectMessageFld_12.CallObject(this, typeof(ObjectMessage), false, args)));
            }
        }

        public StreamMessage createStreamMessage()
        {
            return ((StreamMessage)(createStreamMessageFld_13.CallObject(this, typeof(StreamMessage), false)));
        }

        public TextMessage createTextMessage()
        {
            return ((TextMessage)(createTextMessageFld_14.CallObject(this, typeof(TextMessage), false)));
        }

        public TextMessage createTextMessage(
                    string text)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(text))
            {
                return ((TextMessage)(createTextMessageFld_15.CallObject(this, typeof(TextMessage), false, args)));
            }
        }

        /// <summary>
        /// Primitive results use the typed calls CallBool and CallInt, so there is no cast from
        /// object.
        /// </summary>
        public bool getTransacted()
        {
            return getTransactedFld_16.CallBool(this);
        }

        public int getAcknowledgeMode()
        {
            return getAcknowledgeModeFld_17.CallInt(this);
        }

        /// <summary>
        /// commit, rollback, close and recover take no arguments and return nothing. Each one is a
        /// single CallVoid on its own descriptor.
        /// </summary>
        public void commit()
        {
            commitFld_18.CallVoid(this);
        }

        public void rollback()
        {
            rollbackFld_19.CallVoid(this);
        }

        public void close()
        {
            closeFld_20.CallVoid(this);
        }

        public void recover()
        {
            recoverFld_21.CallVoid(this);
        }

        public MessageListener getMessageListener()
        {
            return ((MessageListener)(getMessageListenerFld_22.CallObject(this, typeof(MessageListener), false)));
        }

        /// <summary>
        /// Unlike unsubscribe, the listener is passed to CallVoid together with
        /// typeof(MessageListener). This is the same pairing of value and declared type that
        /// reference arguments use with Add.
        /// </summary>
        public void setMessageListener(
                    MessageListener listener)
        {
            setMessageListenerFld_23.CallVoid(this, listener, typeof(MessageListener));
        }

        public void run()
        {
            runFld_24.CallVoid(this);
        }

        /// <summary>
        /// The producer, consumer, queue and browser methods below follow the same pattern as the
        /// topic methods. They take the Destination or Queue argument types declared in their
        /// descriptors.
        /// </summary>
        public MessageProducer createProducer(
                    Destination destination)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(destination, typeof(Destination)))
            {
                return ((MessageProducer)(createProducerFld_25.CallObject(this, typeof(MessageProducer), false, args)));
            }
        }

        public MessageConsumer createConsumer(
                    Destination destination)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(destination, typeof(Destination)))
            {
                return ((MessageConsumer)(createConsumerFld_26.CallObject(this, typeof(MessageConsumer), false, args)));
            }
        }

        public MessageConsumer createConsumer(
                    Destination destination, 
                    string messageSelector)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[2];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(destination, typeof(Destination)).Add(messageSelector))
            {
                return ((MessageConsumer)(createConsumerFld_27.CallObject(this, typeof(MessageConsumer), false, args)));
            }
        }

        /// <summary>
        /// The third parameter is spelled NoLocal here but is passed by position, so only its place
        /// in the Add chain matters.
        /// </summary>
        public MessageConsumer createConsumer(
                    Destination destination, 
                    string messageSelector, 
                    bool NoLocal)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[3];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(destination, typeof(Destination)).Add(messageSelector).Add(NoLocal))
            {
                return ((MessageConsumer)(createConsumerFld_28.CallObject(this, typeof(MessageConsumer), false, args)));
            }
        }

        public Queue createQueue(
                    string queueName)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(queueName))
            {
                return ((Queue)(createQueueFld_29.CallObject(this, typeof(Queue), false, args)));
            }
        }

        public QueueBrowser createBrowser(
                    Queue queue)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[1];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(queue, typeof(Queue)))
            {
                return ((QueueBrowser)(createBrowserFld_30.CallObject(this, typeof(QueueBrowser), false, args)));
            }
        }

        /// <summary>
        /// The selector string goes in the second slot after the queue, matching the
        /// (Ljavax/jms/Queue;Ljava/lang/String;) signature of createBrowserFld_31.
        /// </summary>
        public QueueBrowser createBrowser(
                    Queue queue, 
                    string messageSelector)
        {
            Codemesh.JuggerNET.jvalue[] argbuf = new Codemesh.JuggerNET.jvalue[2];
            using (Codemesh.JuggerNET.JavaMethodArguments args = (new Codemesh.JuggerNET.JavaMethodArguments(argbuf)).Add(queue, typeof(Queue)).Add(messageSelector))
            {
                return ((QueueBrowser)(createBrowserFld_31.CallObject(this, typeof(QueueBrowser), false, args)));
            }
        }

        public TemporaryQueue createTemporaryQueue()
        {
            return ((TemporaryQueue)(createTemporaryQueueFld_32.CallObject(this, typeof(TemporaryQueue), false)));
        }
    }
}
