/*
 * Lets .NET code drive a Java JMS message producer: it sets the default delivery mode, priority
 * and time to live, switches message IDs and timestamps on or off, and sends messages. The static
 * constructor registers javax/jms/MessageProducer and binds each Java method by name and JNI
 * descriptor. The four send overloads share one Java name and differ only by descriptor, so each
 * bound field targets exactly one overload. Defaults set through the setters apply to every later
 * send that passes no values of its own, while the longer send overloads override them for one
 * message only.
 */
using System.Runtime.CompilerServices;
using Codemesh.JuggerNET;
namespace javax.jms
{
    [JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
    public class MessageProducerImpl : JuggerNETProxyObject, MessageProducer
    {
        
        /// <summary>
        /// Handle to javax/jms/MessageProducer, shared by every JavaMethod below and therefore set
        /// first in the static constructor.
        /// </summary>
        private static JavaClass _cmj_theClass;
        private static JavaMethod setDisableMessageIDFld_0;
        private static JavaMethod getDisableMessageIDFld_1;
        private static JavaMethod setDisableMessageTimestampFld_2;
        private static JavaMethod getDisableMessageTimestampFld_3;
        private static JavaMethod setDeliveryModeFld_4;
        private static JavaMethod getDeliveryModeFld_5;
        private static JavaMethod setPriorityFld_6;
        private static JavaMethod getPriorityFld_7;
        private static JavaMethod setTimeToLiveFld_8;
        private static JavaMethod getTimeToLiveFld_9;
        private static JavaMethod getDestinationFld_10;
        private static JavaMethod closeFld_11;
        /// <summary>
        /// One field per Java send overload; they are told apart only by the descriptor given in
        /// the static constructor, not by name.
        /// </summary>
        private static JavaMethod sendFld_12;
        private static JavaMethod sendFld_13;
        private static JavaMethod sendFld_14;
        private static JavaMethod sendFld_15;
        static MessageProducerImpl()
        {
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/MessageProducer", typeof(MessageProducer), typeof(MessageProducerImpl), null);
            setDisableMessageIDFld_0 = new JavaMethod(_cmj_theClass, typeof(void), "setDisableMessageID", "(Z)V", false, false);
            getDisableMessageIDFld_1 = new JavaMethod(_cmj_theClass, typeof(bool), "getDisableMessageID", "()Z", false, false);
            setDisableMessageTimestampFld_2 = new JavaMethod(_cmj_theClass, typeof(void), "setDisableMessageTimestamp", "(Z)V", false, false);
            getDisableMessageTimestampFld_3 = new JavaMethod(_cmj_theClass, typeof(bool), "getDisableMessageTimestamp", "()Z", false, false);
            setDeliveryModeFld_4 = new JavaMethod(_cmj_theClass, typeof(void), "setDeliveryMode", "(I)V", false, false);
            getDeliveryModeFld_5 = new JavaMethod(_cmj_theClass, typeof(int), "getDeliveryMode", "()I", false, false);
            setPriorityFld_6 = new JavaMethod(_cmj_theClass, typeof(void), "setPriority", "(I)V", false, false);
            getPriorityFld_7 = new JavaMethod(_cmj_theClass, typeof(int), "getPriority", "()I", false, false);
            setTimeToLiveFld_8 = new JavaMethod(_cmj_theClass, typeof(void), "setTimeToLive", "(J)V", false, false);
            getTimeToLiveFld_9 = new JavaMethod(_cmj_theClass, typeof(long), "getTimeToLive", "()J", false, false);
            getDestinationFld_10 = new JavaMethod(_cmj_theClass, typeof(Destination), "getDestination", "()Ljavax/jms/Destination;", false, false);
            closeFld_11 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
            sendFld_12 = new JavaMethod(_cmj_theClass, typeof(void), "send", "(Ljavax/jms/Message;)V", false, false);
            // In JNI notation (Ljavax/jms/Message;IIJ)V takes a Message, two ints and a long and
            // returns void, the same order in which the four-argument send adds deliveryMode,
            // priority and timeToLive.
            sendFld_13 = new JavaMethod(_cmj_theClass, typeof(void), "send", "(Ljavax/jms/Message;IIJ)V", false, false);
            sendFld_14 = new JavaMethod(_cmj_theClass, typeof(void), "send", "(Ljavax/jms/Destination;Ljavax/jms/Message;)V", false, false);
            sendFld_15 = new JavaMethod(_cmj_theClass, typeof(void), "send", "(Ljavax/jms/Destination;Ljavax/jms/Message;IIJ)V", false, false);
        }
        
        public MessageProducerImpl(JNIHandle jobj) : 
                base(jobj)
        {
        }
        
        /// <summary>
        /// Returns null unless the Java object behind proxy is a MessageProducer; a proxy that is
        /// not a JavaProxy makes the cast throw InvalidCastException.
        /// </summary>
        public static MessageProducerImpl From(object proxy)
        {
            if (_cmj_theClass.IsTypeOf(((JavaProxy)(proxy))))
            {
                return new MessageProducerImpl(new JNIHandle(((JavaProxy)(proxy)).JObjectDuplicate));
            }
            else
            {
                return null;
            }
        }
        
        /// <summary>
        /// Set whether message ID is disabled.<p> Since JMS 1.1 
        /// </summary>
        /// <param name="value">Indicates if message ID is disabled 
        /// </param>
        public void setDisableMessageID(bool value)
        {
            // Under JMS this is only a hint the provider may ignore; when honoured, sent messages
            // carry a null message ID.
            setDisableMessageIDFld_0.CallVoid(((JavaProxy)(this)), value);
        }
        
        /// <summary>
        /// Gets an indication of whether message IDs are disabled.<p> Since JMS 1.1 
        /// </summary>
        /// <returns>an indication of whether message message IDs are disabled. 
        /// </returns>
        public bool getDisableMessageID()
        {
            return getDisableMessageIDFld_1.CallBool(((JavaProxy)(this)));
        }
        
        /// <summary>
        /// Sets whether message timestamps are disabled.<p> Since JMS 1.1 
        /// </summary>
        /// <param name="value">Indicates if message timestamps are disabled 
        /// </param>
        public void setDisableMessageTimestamp(bool value)
        {
            // Also only a hint; when honoured, the timestamp of sent messages is zero.
            setDisableMessageTimestampFld_2.CallVoid(((JavaProxy)(this)), value);
        }
        
        /// <summary>
        /// Gets an indication of whether message timestamps are disabled.<p> Since JMS 1.1 
        /// </summary>
        /// <returns>an indication of whether message timestamps are disabled. 
        /// </returns>
        public bool getDisableMessageTimestamp()
        {
            return getDisableMessageTimestampFld_3.CallBool(((JavaProxy)(this)));
        }
        
        /// <summary>
        /// Sets producer's default delivery mode.<p> Since JMS 1.1 
        /// </summary>
        /// <param name="deliveryMode">the message delivery mode for this message 
        /// </param>
        /// <seealso cref="javax.jms.DeliveryMode"/> 
        public void setDeliveryMode(int deliveryMode)
        {
            // JMS defines 1 as non-persistent and 2 as persistent, with persistent as the default.
            setDeliveryModeFld_4.CallVoid(((JavaProxy)(this)), deliveryMode);
        }
        
        /// <summary>
        /// Gets the producer's default delivery mode.<p> Since JMS 1.1 
        /// </summary>
        /// <returns>the message delivery mode for this message producer; one of:
        /// {@link javax.jms.DeliveryMode#NON_PERSISTENT} or
        /// {@link javax.jms.DeliveryMode#PERSISTENT} 
        /// </returns>
        /// <seealso cref="javax.jms.DeliveryMode"/> 
        public int getDeliveryMode()
        {
            return getDeliveryModeFld_5.CallInt(((JavaProxy)(this)));
        }
        
        /// <summary>
        /// Sets the default message priority level for the message producer.<p> Since JMS 1.1 
        /// </summary>
        /// <param name="defaultPriority">the message priority level for this message producer; must be a value between 0 and 9.0 lowest, 9 highest. 
        /// </param>
        public void setPriority(int defaultPriority)
        {
            // The JMS default is 4; values 0 to 4 count as normal and 5 to 9 as expedited, so
            // after setPriority(7) a plain send(m) goes out at priority 7.
            setPriorityFld_6.CallVoid(((JavaProxy)(this)), defaultPriority);
        }
        
        /// <summary>
        /// Gets the default message priority level for this message producer.<p> Since JMS 1.1 
        /// </summary>
        /// <returns>the message priority level for this message producer; must be a value between 0 and 9.0 lowest, 9 highest. 
        /// </returns>
        public int getPriority()
        {
            return getPriorityFld_7.CallInt(((JavaProxy)(this)));
        }
        
        /// <summary>
        /// Sets the default length of time in milliseconds to live for messages sent by the message producer.<p> Since JMS 1.1 
        /// </summary>
        /// <param name="timeToLive">milliseconds to live for messages sent by the message producer 
        /// </param>
        public void setTimeToLive(long timeToLive)
        {
            // Zero, the default, means messages never expire; otherwise expiry is send time plus
            // this many milliseconds, so 60000 makes a message expire one minute after sending.
            // The value crosses as a Java long, matching the J descriptor.
            setTimeToLiveFld_8.CallVoid(((JavaProxy)(this)), timeToLive);
        }
        
        /// <summary>
        /// Gets the default length of time in milliseconds messages are available to provider for the message producer.<p> Since JMS 1.1 
        /// </summary>
        /// <returns>the length of time in milliseconds the message will live 
        /// </returns>
        public long getTimeToLive()
        {
            return getTimeToLiveFld_9.CallLong(((JavaProxy)(this)));
        }
        
        public Destination getDestination()
        {
            // Returns null when the producer was created without a destination, in which case only
            // the send overloads that take a destination can be used.
            return ((Destination)(getDestinationFld_10.CallObject(((JavaProxy)(this)), typeof(Destination), false)));
        }
        
        public void close()
        {
            // After close, JMS rejects further sends and setting changes on this producer.
            closeFld_11.CallVoid(((JavaProxy)(this)));
        }
        
        public void send(Message message)
        {
            // Sends to the producer's own destination using the current defaults for delivery
            // mode, priority and time to live.
            sendFld_12.CallVoid(((JavaProxy)(this)), message, typeof(Message));
        }
        
        /// <summary>
        /// Overrides the defaults for this message only: send(m, 2, 9, 60000) sends m persistent at
        /// priority 9, expiring after a minute, and a later send(m) again uses the producer's
        /// defaults.
        /// </summary>
        public void send(Message message, int deliveryMode, int priority, long timeToLive)
        {
            // Four slots for four Java parameters; the Add order must match the descriptor,
            // message first and the long last.
            jvalue[] _tmpArgs = new jvalue[4];
            using (JavaMethodArguments args = new JavaMethodArguments(_tmpArgs).Add(message, typeof(Message)).Add(deliveryMode).Add(priority).Add(timeToLive))
            {
                sendFld_13.CallVoid(((JavaProxy)(this)), args);
            }
        }
        
        /// <summary>
        /// Names the destination per call and uses the producer defaults for everything else; JMS
        /// rejects this call when the producer already has its own destination.
        /// </summary>
        public void send(Destination destination, Message message)
        {
            jvalue[] _tmpArgs = new jvalue[2];
            using (JavaMethodArguments args = new JavaMethodArguments(_tmpArgs).Add(destination, typeof(Destination)).Add(message, typeof(Message)))
            {
                sendFld_14.CallVoid(((JavaProxy)(this)), args);
            }
        }
        
        public void send(Destination destination, Message message, int deliveryMode, int priority, long timeToLive)
        {
            jvalue[] _tmpArgs = new jvalue[5];
            // Five slots, added in descriptor order: destination, message, delivery mode,
            // priority, then time to live as a long.
            using (JavaMethodArguments args = new JavaMethodArguments(_tmpArgs).Add(destination, typeof(Destination)).Add(message, typeof(Message)).Add(deliveryMode).Add(priority).Add(timeToLive))
            {
                sendFld_15.CallVoid(((JavaProxy)(this)), args);
            }
        }
    }
}
