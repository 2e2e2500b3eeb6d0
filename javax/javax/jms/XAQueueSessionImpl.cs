/*
 * Exposes a Java XA queue session to .NET as a proxy object. Each public method forwards to the
 * Java method of the same name on the wrapped object and returns the result as a proxy typed by
 * the .NET interface. The static constructor registers the Java type once and builds one
 * JavaMethod descriptor per Java overload, told apart by JNI signature, into static fields that
 * the instance methods then read. Methods with parameters pack their arguments into a jvalue array
 * through JavaMethodArguments, in the order the signature lists them, and dispose that wrapper
 * only after the Java call has returned.
 */
namespace javax.jms {
    using System.Collections.Generic;
    using Codemesh.JuggerNET;


    [JuggerNETProxyType(IsLeafType=true , CodegenVersion="3.3.13.2612")]
    public class XAQueueSessionImpl : JuggerNETProxyObject, XAQueueSession {

        /// <summary>
        /// Runs once, before any member of the class is used, so every static descriptor field
        /// below is assigned before an instance method can read it. Any exception thrown here
        /// surfaces as a TypeInitializationException and leaves the whole class unusable.
        /// </summary>
        static XAQueueSessionImpl() {
            // Binds the Java type name to both the .NET interface and this class. Every JavaMethod
            // below is resolved against the returned JavaClass, so this assignment has to come
            // first.
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/XAQueueSession", typeof(javax.jms.XAQueueSession), typeof(javax.jms.XAQueueSessionImpl));
            // Each descriptor pairs a Java method name with its JNI signature and the .NET return
            // type. For example, "()Ljavax/jms/QueueSession;" reads as no arguments, returning a
            // javax.jms.QueueSession reference.
            getQueueSessionFld_0 = new JavaMethod(_cmj_theClass , typeof(javax.jms.QueueSession ), "getQueueSession" , "()Ljavax/jms/QueueSession;", false);
            getSessionFld_1 = new JavaMethod(_cmj_theClass , typeof(javax.jms.Session ), "getSession" , "()Ljavax/jms/Session;", false);
            getXAResourceFld_2 = new JavaMethod(_cmj_theClass , typeof(javax.transaction.xa.XAResource ), "getXAResource" , "()Ljavax/transaction/xa/XAResource;", false);
            getTransactedFld_3 = new JavaMethod(_cmj_theClass , typeof(bool), "getTransacted" , "()Z", false);
            commitFld_4 = new JavaMethod(_cmj_theClass , typeof(void), "commit" , "()V", false);
            rollbackFld_5 = new JavaMethod(_cmj_theClass , typeof(void), "rollback" , "()V", false);
            createBytesMessageFld_6 = new JavaMethod(_cmj_theClass , typeof(javax.jms.BytesMessage ), "createBytesMessage" , "()Ljavax/jms/BytesMessage;", false);
            createMapMessageFld_7 = new JavaMethod(_cmj_theClass , typeof(javax.jms.MapMessage ), "createMapMessage" , "()Ljavax/jms/MapMessage;", false);
            createMessageFld_8 = new JavaMethod(_cmj_theClass , typeof(javax.jms.Message ), "createMessage" , "()Ljavax/jms/Message;", false);
            createObjectMessageFld_9 = new JavaMethod(_cmj_theClass , typeof(javax.jms.ObjectMessage ), "createObjectMessage" , "()Ljavax/jms/ObjectMessage;", false);
            // Overloads share one Java name and differ only in signature, so the numeric suffix
            // selects the overload. Field 9 takes no arguments, while field 10 takes one
            // java.io.Serializable.
            createObjectMessageFld_10 = new JavaMethod(_cmj_theClass , typeof(javax.jms.ObjectMessage ), "createObjectMessage" , "(Ljava/io/Serializable;)Ljavax/jms/ObjectMessage;", false);
            createStreamMessageFld_11 = new JavaMethod(_cmj_theClass , typeof(javax.jms.StreamMessage ), "createStreamMessage" , "()Ljavax/jms/StreamMessage;", false);
            createTextMessageFld_12 = new JavaMethod(_cmj_theClass , typeof(javax.jms.TextMessage ), "createTextMessage" , "()Ljavax/jms/TextMessage;", false);
            createTextMessageFld_13 = new JavaMethod(_cmj_theClass , typeof(javax.jms.TextMessage ), "createTextMessage" , "(Ljava/lang/String;)Ljavax/jms/TextMessage;", false);
            getAcknowledgeModeFld_14 = new JavaMethod(_cmj_theClass , typeof(int), "getAcknowledgeMode" , "()I", false);
            closeFld_15 = new JavaMethod(_cmj_theClass , typeof(void), "close" , "()V", false);
            recoverFld_16 = new JavaMethod(_cmj_theClass , typeof(void), "recover" , "()V", false);
            getMessageListenerFld_17 = new JavaMethod(_cmj_theClass , typeof(javax.jms.MessageListener ), "getMessageListener" , "()Ljavax/jms/MessageListener;", false);
            setMessageListenerFld_18 = new JavaMethod(_cmj_theClass , typeof(void), "setMessageListener" , "(Ljavax/jms/MessageListener;)V", false);
            runFld_19 = new JavaMethod(_cmj_theClass , typeof(void), "run" , "()V", false);
            createProducerFld_20 = new JavaMethod(_cmj_theClass , typeof(javax.jms.MessageProducer ), "createProducer" , "(Ljavax/jms/Destination;)Ljavax/jms/MessageProducer;", false);
            // There are three createConsumer overloads: 21 takes a Destination, 22 adds a String
            // selector, and 23 adds a trailing Z boolean. The instance overload with the same
            // parameter count uses the matching field.
            createConsumerFld_21 = new JavaMethod(_cmj_theClass , typeof(javax.jms.MessageConsumer ), "createConsumer" , "(Ljavax/jms/Destination;)Ljavax/jms/MessageConsumer;", false);
            createConsumerFld_22 = new JavaMethod(_cmj_theClass , typeof(javax.jms.MessageConsumer ), "createConsumer" , "(Ljavax/jms/Destination;Ljava/lang/String;)Ljavax/jms/MessageConsumer;", false);
            createConsumerFld_23 = new JavaMethod(_cmj_theClass , typeof(javax.jms.MessageConsumer ), "createConsumer" , "(Ljavax/jms/Destination;Ljava/lang/String;Z)Ljavax/jms/MessageConsumer;", false);
            createQueueFld_24 = new JavaMethod(_cmj_theClass , typeof(javax.jms.Queue ), "createQueue" , "(Ljava/lang/String;)Ljavax/jms/Queue;", false);
            createTopicFld_25 = new JavaMethod(_cmj_theClass , typeof(javax.jms.Topic ), "createTopic" , "(Ljava/lang/String;)Ljavax/jms/Topic;", false);
            createDurableSubscriberFld_26 = new JavaMethod(_cmj_theClass , typeof(javax.jms.TopicSubscriber ), "createDurableSubscriber" , "(Ljavax/jms/Topic;Ljava/lang/String;)Ljavax/jms/TopicSubscriber;", false);
            // Signature order is Topic, String, String, boolean, and the instance method must Add
            // its arguments in exactly this order, because the two Strings are told apart only by
            // position.
            createDurableSubscriberFld_27 = new JavaMethod(_cmj_theClass , typeof(javax.jms.TopicSubscriber ), "createDurableSubscriber" , "(Ljavax/jms/Topic;Ljava/lang/String;Ljava/lang/String;Z)Ljavax/jms/TopicSubscriber;", false);
            createBrowserFld_28 = new JavaMethod(_cmj_theClass , typeof(javax.jms.QueueBrowser ), "createBrowser" , "(Ljavax/jms/Queue;)Ljavax/jms/QueueBrowser;", false);
            createBrowserFld_29 = new JavaMethod(_cmj_theClass , typeof(javax.jms.QueueBrowser ), "createBrowser" , "(Ljavax/jms/Queue;Ljava/lang/String;)Ljavax/jms/QueueBrowser;", false);
            createTemporaryQueueFld_30 = new JavaMethod(_cmj_theClass , typeof(javax.jms.TemporaryQueue ), "createTemporaryQueue" , "()Ljavax/jms/TemporaryQueue;", false);
            createTemporaryTopicFld_31 = new JavaMethod(_cmj_theClass , typeof(javax.jms.TemporaryTopic ), "createTemporaryTopic" , "()Ljavax/jms/TemporaryTopic;", false);
            unsubscribeFld_32 = new JavaMethod(_cmj_theClass , typeof(void), "unsubscribe" , "(Ljava/lang/String;)V", false);
        }



        /// <summary>
        ///   Constructor from a JNIHandle.
        /// </summary>
        /// <param name="jobj">Java object reference</param>
        public XAQueueSessionImpl (JNIHandle jobj) : base (jobj) { }

        /// <summary>
        /// Assigned only in the static constructor and shared by all instances. From uses it to
        /// test whether an object is of this Java type.
        /// </summary>
        static JavaClass _cmj_theClass;




        /// <summary>
        ///   Type resolves the argument as an instance of the type, and
        //    returns null if the argument is not a valid reference of the type.
        /// </summary>
        public static new javax.jms.XAQueueSessionImpl From (object proxy) {
            // The as cast hands IsTypeOf a null for any argument that is not a JavaProxy, so plain
            // .NET objects are never wrapped.
            if (_cmj_theClass.IsTypeOf(proxy as JavaProxy)) {
                // Builds a new proxy around a new JNIHandle made from the argument's
                // JObjectDuplicate. The result is therefore a separate .NET object from the
                // argument, not the argument cast to this class.
                return new javax.jms.XAQueueSessionImpl(new JNIHandle( ((JavaProxy)proxy).JObjectDuplicate));
            } else {
                // A proxy of some other Java type yields null rather than an exception, so callers
                // must check the result before using it.
                return null;
            }
        }



        /// <summary>
        /// Descriptor for the no-argument getQueueSession. Like every descriptor field below, it is
        /// assigned only in the static constructor.
        /// </summary>
        static JavaMethod getQueueSessionFld_0;
        /// <summary>
        ///   <para>Get the <CODE>QueueSession</CODE> associated with this
        ///   <CODE>XAQueueSession</CODE>.</para>
        /// </summary>
        ///
        /// <returns>
        ///   the XA queue session
        ///
        /// </returns>
        public javax.jms.QueueSession getQueueSession(){
            // CallObject is told the expected return type. The explicit cast to QueueSession
            // throws InvalidCastException if the returned object is not of that interface, while a
            // null result passes through as null.
            return (javax.jms.QueueSession)getQueueSessionFld_0.CallObject(this, typeof (javax.jms.QueueSession), false);
        }


        /// <summary>
        /// Descriptor for getSession. Its signature returns the general javax.jms.Session, not
        /// QueueSession.
        /// </summary>
        static JavaMethod getSessionFld_1;
        /// <summary>
        ///   <para>Get the session object that is to be used by the application.
        ///   This <CODE>Session</CODE> is from the <CODE>QueueSession</CODE>
        ///   returned by the call to <CODE>getQueueSession</CODE>.</para>
        /// </summary>
        ///
        /// <returns>
        ///   the session
        ///
        /// </returns>
        public javax.jms.Session getSession(){
            // Nothing is cached on the .NET side, so each call crosses into the Java runtime
            // again.
            return (javax.jms.Session)getSessionFld_1.CallObject(this, typeof (javax.jms.Session), false);
        }


        /// <summary>
        /// Descriptor whose return type comes from javax.transaction.xa rather than javax.jms. The
        /// instance method casts to that type.
        /// </summary>
        static JavaMethod getXAResourceFld_2;
        /// <summary>
        ///   <para>Return the XA resource to the transaction manager.</para>
        /// </summary>
        ///
        /// <returns>
        ///   the session as an XA resource
        ///
        /// </returns>
        public javax.transaction.xa.XAResource getXAResource(){
            // The cast target is javax.transaction.xa.XAResource. A returned object of any other
            // type makes the cast throw InvalidCastException.
            return (javax.transaction.xa.XAResource)getXAResourceFld_2.CallObject(this, typeof (javax.transaction.xa.XAResource), false);
        }


        /// <summary>
        /// Descriptor for getTransacted, signature "()Z".
        /// </summary>
        static JavaMethod getTransactedFld_3;
        /// <summary>
        ///   <para>Indicates whether the session is in transacted mode.</para>
        /// </summary>
        ///
        /// <returns>
        ///   true
        ///
        /// </returns>
        public System.Boolean getTransacted(){
            // CallBool returns the Java boolean directly as a .NET bool, so no cast is needed
            // here, unlike the object results.
            return getTransactedFld_3.CallBool( this);
        }


        /// <summary>
        /// Descriptor for commit, a no-argument void call.
        /// </summary>
        static JavaMethod commitFld_4;
        /// <summary>
        ///   <para>Standard JMS <CODE>Session</CODE> method. On a
        ///   <CODE>QueueSession</CODE> used in an application server this will
        ///   throw a JMSException.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   always,
        ///
        /// </exception>
        public void commit(){
            // No argument array is built because the signature is ()V. The proxy neither checks
            // state nor catches anything before or after the call.
            commitFld_4.CallVoid( this);
        }


        /// <summary>
        /// Descriptor for rollback, also ()V.
        /// </summary>
        static JavaMethod rollbackFld_5;
        /// <summary>
        ///   <para>Standard JMS <CODE>Session</CODE> method. On a
        ///   <CODE>QueueSession</CODE> used in an application server this will
        ///   throw a JMSException.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   always,
        /// </exception>
        public void rollback(){
            // Same shape as commit: a bare CallVoid on this, with nothing checked on the .NET
            // side.
            rollbackFld_5.CallVoid( this);
        }


        static JavaMethod createBytesMessageFld_6;
        /// <summary>
        ///   <para>Creates a BytesMessage object. A BytesMessage object is used to
        ///   send a message containing a stream of uninterpreted bytes.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if JMS fails to create
        ///   this object, due to some internal error,
        ///
        /// </exception>
        public javax.jms.BytesMessage createBytesMessage(){
            // The no-argument message factories below all follow one pattern: call the cached
            // descriptor with no arguments, then cast the result to the declared message
            // interface.
            return (javax.jms.BytesMessage)createBytesMessageFld_6.CallObject(this, typeof (javax.jms.BytesMessage), false);
        }


        static JavaMethod createMapMessageFld_7;
        /// <summary>
        ///   <para>Creates a MapMessage object. A MapMessage object is used to send
        ///   a self-defining set of name-value pairs where names are <CODE>String</CODE>
        ///   objects and values are primitive data types in the JPL.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if JMS fails to create
        ///   this object, due to some internal error,
        ///
        /// </exception>
        public javax.jms.MapMessage createMapMessage(){
            // Cast to MapMessage, which is the type passed to CallObject.
            return (javax.jms.MapMessage)createMapMessageFld_7.CallObject(this, typeof (javax.jms.MapMessage), false);
        }


        static JavaMethod createMessageFld_8;
        /// <summary>
        ///   <para>Creates a Message object. The Message interface is the root
        ///   interface of all JPL messages. It hold all the standard message
        ///   header methods. If that is all your application requires you can use
        ///   this method to create a message and send it using the
        ///   <CODE>QueueSender.send</CODE> method.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if JMS fails to create
        ///   this object, due to some internal error,
        ///
        /// </exception>
        public javax.jms.Message createMessage(){
            // Returns the base Message interface, the root type that the other factory results
            // share.
            return (javax.jms.Message)createMessageFld_8.CallObject(this, typeof (javax.jms.Message), false);
        }


        static JavaMethod createObjectMessageFld_9;
        /// <summary>
        ///   <para>Creates an ObjectMessage object. An ObjectMessage object is used
        ///   to send a message that contains a serializable Java object. It inherits the
        ///   Message interface and adds a body to the message.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if JMS fails to create
        ///   this object, due to some internal error,
        ///
        /// </exception>
        public javax.jms.ObjectMessage createObjectMessage(){
            // Uses field 9, the no-argument overload. The overload below uses field 10 and takes
            // an initial object.
            return (javax.jms.ObjectMessage)createObjectMessageFld_9.CallObject(this, typeof (javax.jms.ObjectMessage), false);
        }


        static JavaMethod createObjectMessageFld_10;
        /// <summary>
        ///   <para>
        ///   Creates an initialized ObjectMessage object. An ObjectMessage object
        ///   is used to send a message that contains a serializable Java object. It
        ///   inherits the Message interface and adds a body to the message. This
        ///   method allows you to create a message with an initial object.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if JMS fails to create
        ///   this object, due to some internal error,
        ///
        /// </exception>
        public javax.jms.ObjectMessage createObjectMessage(java.io.Serializable object_){
            // One jvalue slot per Java parameter. The array length must equal the parameter count
            // in "(Ljava/io/Serializable;)Ljavax/jms/ObjectMessage;", which is 1 here.
            jvalue[] jargs_10 = new jvalue[1];
            // Add receives the declared Java parameter type together with the value, so the
            // argument is passed as a java.io.Serializable whatever its proxy class is. The using
            // block owns the marshaller.
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_10).Add(object_, typeof(java.io.Serializable))) {
                // Returning from inside the using block still runs Dispose, but only after
                // CallObject has produced its result, so disposal can never come before the Java
                // call.
                return (javax.jms.ObjectMessage)createObjectMessageFld_10.CallObject(this, typeof (javax.jms.ObjectMessage), false, _cmj_marsh0 );
            }
        }


        static JavaMethod createStreamMessageFld_11;
        /// <summary>
        ///   <para>Creates a StreamMessage object. A StreamMessage object is used
        ///   to send a self-defining stream of primitive values in the Java
        ///   programming language. It is filled and read sequentially. It inherits
        ///   from the Message interface, adding a message body that contains a
        ///   stream of primitive values.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if JMS fails to create
        ///   this object, due to some internal error,
        ///
        /// </exception>
        public javax.jms.StreamMessage createStreamMessage(){
            return (javax.jms.StreamMessage)createStreamMessageFld_11.CallObject(this, typeof (javax.jms.StreamMessage), false);
        }


        static JavaMethod createTextMessageFld_12;
        /// <summary>
        ///   <para>
        ///   Creates a TextMessage object. A TextMessage object is used to send a
        ///   message containing a String.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if JMS fails to create
        ///   this object, due to some internal error,
        /// </exception>
        public javax.jms.TextMessage createTextMessage(){
            // Uses field 12, the no-argument overload, as opposed to field 13, which sets initial
            // text.
            return (javax.jms.TextMessage)createTextMessageFld_12.CallObject(this, typeof (javax.jms.TextMessage), false);
        }


        static JavaMethod createTextMessageFld_13;
        /// <summary>
        ///   <para>
        ///   Creates an initialized TextMessage object. A TextMessage object is
        ///   used to send a message containing a String. This method allows you to
        ///   create a message with an initial message text.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if JMS fails to create
        ///   this object, due to some internal error,
        ///
        /// </exception>
        public javax.jms.TextMessage createTextMessage(System.String text){
            // One slot, for the single java/lang/String parameter in this overload's signature.
            jvalue[] jargs_13 = new jvalue[1];
            // The string overload of Add takes no type argument, unlike the object arguments
            // elsewhere in this class. The signature alone declares the parameter as
            // java/lang/String.
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_13).Add(text)) {
                return (javax.jms.TextMessage)createTextMessageFld_13.CallObject(this, typeof (javax.jms.TextMessage), false, _cmj_marsh0 );
            }
        }


        static JavaMethod getAcknowledgeModeFld_14;
        /// <summary>
        ///   <para>
        ///   Standard JMS <CODE>Session</CODE> method. On a
        ///   <CODE>QueueSession</CODE> used in an application server this will
        ///   throw a JMSException.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   always,
        /// </exception>
        public System.Int32 getAcknowledgeMode(){
            // CallInt returns the Java int as a System.Int32 with no conversion, and the meaning
            // of the value is left to the caller.
            return getAcknowledgeModeFld_14.CallInt( this);
        }


        static JavaMethod closeFld_15;
        /// <summary>
        ///   <para>Since a Java EE server uses a <CODE>Session</CODE> pool, this operation will throw
        ///   a JMSException.Closing a <CODE>QueueSession</CODE> also closes its
        ///   <CODE>QueueSender</CODE>, <CODE>QueueReceiver</CODE>, and
        ///   <CODE>QueueBrowser</CODE> objects.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if JMS fails to close this session due to
        ///   some internal error.
        ///
        /// </exception>
        public void close(){
            // No .NET-side state is cleared afterwards. The proxy and its handle remain, and any
            // later call still goes to the Java object.
            closeFld_15.CallVoid( this);
        }


        static JavaMethod recoverFld_16;
        /// <summary>
        ///   <para>
        ///   Standard JMS <CODE>Session</CODE> method. On a
        ///   <CODE>QueueSession</CODE> used in an application server this will
        ///   throw a JMSException.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   always,
        /// </exception>
        public void recover(){
            // A bare CallVoid, the same shape as commit and rollback.
            recoverFld_16.CallVoid( this);
        }


        static JavaMethod getMessageListenerFld_17;
        /// <summary>
        ///   <para>Get the session's distinguished message listener.</para>
        /// </summary>
        ///
        public javax.jms.MessageListener getMessageListener(){
            // The result is cast to MessageListener. A returned object not of that interface
            // throws InvalidCastException.
            return (javax.jms.MessageListener)getMessageListenerFld_17.CallObject(this, typeof (javax.jms.MessageListener), false);
        }


        static JavaMethod setMessageListenerFld_18;
        /// <summary>
        ///   <para>Set the session's distinguished message listener.</para>
        /// </summary>
        public void setMessageListener(javax.jms.MessageListener listener){
            // Unlike the methods with argument lists, the single argument and its declared
            // interface type go straight to CallVoid, with no jvalue array or using block.
            setMessageListenerFld_18.CallVoid( this, listener, typeof(javax.jms.MessageListener));

        }
        static JavaMethod runFld_19;
        /// <summary>
        ///   <para>Calls the Java <CODE>run</CODE> method of the session.</para>
        /// </summary>
        public void run(){
            // Takes no arguments and returns no result. The shown code does not say on which side
            // the Java run method executes its work.
            runFld_19.CallVoid( this);
        }


        static JavaMethod createProducerFld_20;
        /// <summary>
        ///   <para>
        ///   This operation is not valid unless explicitly specified by the Java
        ///   EE platform. It is provided here in order to conform to the JMS API,
        ///   but in the Java EE platform the product requirements for this method
        ///   are not defined. Therefore, portable Java EE applications must never
        ///   call this method.</para>
        /// </summary>
        ///
        /// <param name="destination">
        ///   the <CODE>Queue</CODE> to send to, or null if
        ///   this is a
        ///    producer which does not have a specified queue.
        ///</param>
        ///
        /// <exception cref="JMSException">
        ///   always
        ///
        ///</exception>
        ///
        public javax.jms.MessageProducer createProducer(javax.jms.Destination destination){
            // One slot, matching the single Destination in
            // "(Ljavax/jms/Destination;)Ljavax/jms/MessageProducer;".
            jvalue[] jargs_20 = new jvalue[1];
            // The destination is added under its declared type, Destination, so a Queue or a Topic
            // proxy fills the same slot.
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_20).Add(destination, typeof(javax.jms.Destination))) {
                // The cast to MessageProducer follows the return type in the signature. Dispose
                // runs only after this call returns.
                return (javax.jms.MessageProducer)createProducerFld_20.CallObject(this, typeof (javax.jms.MessageProducer), false, _cmj_marsh0 );
            }
        }


        static JavaMethod createConsumerFld_21;
        /// <summary>
        ///   <para>Creates a <CODE>MessageConsumer</CODE> for the specified destination.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if the session fails to create a
        ///   consumer due to some internal error.
        /// </exception>
        public javax.jms.MessageConsumer createConsumer(javax.jms.Destination destination){
            // Single-slot form of createConsumer, used with field 21.
            jvalue[] jargs_21 = new jvalue[1];
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_21).Add(destination, typeof(javax.jms.Destination))) {
                return (javax.jms.MessageConsumer)createConsumerFld_21.CallObject(this, typeof (javax.jms.MessageConsumer), false, _cmj_marsh0 );
            }
        }


        static JavaMethod createConsumerFld_22;
        /// <summary>
        ///   <para>Creates a <CODE>MessageConsumer</CODE> for the specified destination, specifying a
        ///   message selector.</para>
        /// </summary>
        ///
        /// <exception cref="InvalidSelectorException">
        ///   if the message
        ///   selector is not valid
        /// </exception>
        ///
        /// <exception cref="JMSException">
        ///   if the session fails to create a
        ///   MessageConsumer due to some internal error.
        /// </exception>
        public javax.jms.MessageConsumer createConsumer(javax.jms.Destination destination, System.String messageSelector){
            // Two slots, for the Destination and the selector String.
            jvalue[] jargs_22 = new jvalue[2];
            // The Add calls fill the slots in the order the signature lists them, Destination then
            // String. Swapping the calls would no longer match the signature.
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_22).Add(destination, typeof(javax.jms.Destination)).Add(messageSelector)) {
                return (javax.jms.MessageConsumer)createConsumerFld_22.CallObject(this, typeof (javax.jms.MessageConsumer), false, _cmj_marsh0 );
            }
        }


        static JavaMethod createConsumerFld_23;
        /// <summary>
        ///   <para>Creates a <CODE>MessageConsumer</CODE> for the specified destination, specifying a
        ///   message selector.</para>
        /// </summary>
        ///
        /// <param name="NoLocal">
        ///   - indicates whether messages published
        ///   using its own connection should be delivered to it.</param>
        ///
        /// <exception cref="InvalidSelectorException">
        ///   if the message
        ///   selector is not valid
        /// </exception>
        ///
        /// <exception cref="JMSException">
        ///   if the session fails to create a
        ///   MessageConsumer due to some internal error.
        /// </exception>
        public javax.jms.MessageConsumer createConsumer(javax.jms.Destination destination, System.String messageSelector, System.Boolean NoLocal){
            // Three slots, because the signature adds a trailing Z boolean after the Destination
            // and the String.
            jvalue[] jargs_23 = new jvalue[3];
            // Worked example: createConsumer(q, "priority > 3", true) fills slot 0 with q as a
            // Destination, slot 1 with the selector and slot 2 with true, in that order.
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_23).Add(destination, typeof(javax.jms.Destination)).Add(messageSelector).Add(NoLocal)) {
                // Field 23 is the only createConsumer descriptor whose signature takes three
                // arguments.
                return (javax.jms.MessageConsumer)createConsumerFld_23.CallObject(this, typeof (javax.jms.MessageConsumer), false, _cmj_marsh0 );
            }
        }


        static JavaMethod createQueueFld_24;
        /// <summary>
        ///   <para>Creates a queue identity given a Queue name.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if a Queue identity
        ///   creation fails due to some internal error.
        /// </exception>
        public javax.jms.Queue createQueue(System.String queueName){
            // One slot, for the queue name.
            jvalue[] jargs_24 = new jvalue[1];
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_24).Add(queueName)) {
                // The Java session produces the Queue, and the .NET side only casts the result.
                return (javax.jms.Queue)createQueueFld_24.CallObject(this, typeof (javax.jms.Queue), false, _cmj_marsh0 );
            }
        }


        static JavaMethod createTopicFld_25;
        /// <summary>
        ///   <para>Creates a topic identity given a Topic name.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if a Topic identity
        ///   creation fails due to some internal error.
        /// </exception>
        public javax.jms.Topic createTopic(System.String topicName){
            // Same single-String pattern as createQueue, but using the createTopic descriptor.
            jvalue[] jargs_25 = new jvalue[1];
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_25).Add(topicName)) {
                // The result is cast to Topic, the return type in signature
                // "(Ljava/lang/String;)Ljavax/jms/Topic;".
                return (javax.jms.Topic)createTopicFld_25.CallObject(this, typeof (javax.jms.Topic), false, _cmj_marsh0 );
            }
        }


        static JavaMethod createDurableSubscriberFld_26;
        /// <summary>
        ///   <para>Create a durable subscriber to the specified topic.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if the session fails to create a
        ///   durable subscriber due to some internal error.
        /// </exception>
        public javax.jms.TopicSubscriber createDurableSubscriber(javax.jms.Topic topic, System.String name){
            // Two slots: the Topic and the subscription name.
            jvalue[] jargs_26 = new jvalue[2];
            // The topic goes in slot 0 with its declared type, and the name goes in slot 1. The
            // same name string is what unsubscribe below takes.
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_26).Add(topic, typeof(javax.jms.Topic)).Add(name)) {
                return (javax.jms.TopicSubscriber)createDurableSubscriberFld_26.CallObject(this, typeof (javax.jms.TopicSubscriber), false, _cmj_marsh0 );
            }
        }


        static JavaMethod createDurableSubscriberFld_27;
        /// <summary>
        ///   <para>Create a durable subscriber to the specified topic, specifying a
        ///   message selector and whether messages published by its own
        ///   connection should be delivered to it.</para>
        /// </summary>
        ///
        /// <param name="noLocal">
        ///   if true, messages published by the session's own
        ///   connection are not delivered to the durable subscriber.</param>
        ///
        /// <exception cref="InvalidSelectorException">
        ///   if the message
        ///   selector is not valid
        /// </exception>
        ///
        /// <exception cref="JMSException">
        ///   if the session fails to create a
        ///   durable subscriber to a topic due to some internal error.
        /// </exception>
        public javax.jms.TopicSubscriber createDurableSubscriber(javax.jms.Topic topic, System.String name, System.String messageSelector, System.Boolean noLocal){
            // Four slots, in signature order: topic, name, messageSelector, noLocal.
            jvalue[] jargs_27 = new jvalue[4];
            // The two String arguments are told apart only by position, so name must be added
            // before messageSelector.
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_27).Add(topic, typeof(javax.jms.Topic)).Add(name).Add(messageSelector).Add(noLocal)) {
                return (javax.jms.TopicSubscriber)createDurableSubscriberFld_27.CallObject(this, typeof (javax.jms.TopicSubscriber), false, _cmj_marsh0 );
            }
        }


        static JavaMethod createBrowserFld_28;
        /// <summary>
        ///   <para>Create a <CODE>Queuebrowser</CODE> to peek at the messages on
        ///   the specified queue.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if the session fails to create a
        ///   browser due to some internal error.
        /// </exception>
        public javax.jms.QueueBrowser createBrowser(javax.jms.Queue queue){
            // One slot for the queue.
            jvalue[] jargs_28 = new jvalue[1];
            // The queue is added as javax.jms.Queue, the narrower parameter type in this
            // signature, rather than as Destination.
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_28).Add(queue, typeof(javax.jms.Queue))) {
                return (javax.jms.QueueBrowser)createBrowserFld_28.CallObject(this, typeof (javax.jms.QueueBrowser), false, _cmj_marsh0 );
            }
        }


        static JavaMethod createBrowserFld_29;
        /// <summary>
        ///   <para>Create a <CODE>Queuebrowser</CODE> to peek at the messages on
        ///   the specified queue using a message selector.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if the session fails to create a
        ///   browser due to some internal error.
        /// </exception>
        public javax.jms.QueueBrowser createBrowser(javax.jms.Queue queue, System.String messageSelector){
            jvalue[] jargs_29 = new jvalue[2];
            // Queue first and selector second, matching "(Ljavax/jms/Queue;Ljava/lang/String;)".
            using (var _cmj_marsh0 = new JavaMethodArguments(jargs_29).Add(queue, typeof(javax.jms.Queue)).Add(messageSelector)) {
                return (javax.jms.QueueBrowser)createBrowserFld_29.CallObject(this, typeof (javax.jms.QueueBrowser), false, _cmj_marsh0 );
            }
        }


        static JavaMethod createTemporaryQueueFld_30;
        /// <summary>
        /// <para> Create a <CODE>TemporaryQueue</CODE> object. Its lifetime will be that of the
        ///   <CODE>QueueConnection</CODE> unless it is deleted earlier.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if a Queue identity
        ///   creation fails due to some internal error.
        /// </exception>
        public javax.jms.TemporaryQueue createTemporaryQueue(){
            // No-argument call, cast to TemporaryQueue.
            return (javax.jms.TemporaryQueue)createTemporaryQueueFld_30.CallObject(this, typeof (javax.jms.TemporaryQueue), false);
        }


        static JavaMethod createTemporaryTopicFld_31;
        /// <summary>
        /// <para> Create a <CODE>TemporaryTopic</CODE> object. Its lifetime will be that of the
        ///   <CODE>QueueConnection</CODE> unless it is deleted earlier.</para>
        /// </summary>
        ///
        /// <exception cref="JMSException">
        ///   if a Topic identity
        ///   creation fails due to some internal error.
        /// </exception>
        public javax.jms.TemporaryTopic createTemporaryTopic(){
            // Same no-argument pattern as createTemporaryQueue, cast to TemporaryTopic.
            return (javax.jms.TemporaryTopic)createTemporaryTopicFld_31.CallObject(this, typeof (javax.jms.TemporaryTopic), false);
        }


        /// <summary>
        /// Descriptor for unsubscribe, signature "(Ljava/lang/String;)V".
        /// </summary>
        static JavaMethod unsubscribeFld_32;
        /// <summary>
        /// <para> Unsubscribe a durable subscription that has been created by a client.</para>
        /// </summary>
        /// <param name="name">
        ///   a durable subscription is created by a client via the
        ///   <CODE>createDurableSubscriber</CODE> method and they are identified by a name
        ///   specified by the client. This name must be unique for all the clients using the
        ///   same topic. </param>
        ///
        /// <exception cref="JMSException">
        ///   if the session fails to unsubscribe to the durable
        ///   subscription due to some internal error.
        /// </exception>
        public void unsubscribe(System.String name){
            // The name string goes directly to CallVoid, with no jvalue array, no using block and
            // no declared type, unlike most methods here that take arguments.
            unsubscribeFld_32.CallVoid( this, name);
        }
    }
}
