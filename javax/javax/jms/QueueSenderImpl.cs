/*
 * Wraps a Java JMS queue sender so .NET code can send messages and read or change the producer
 * defaults applied to them. The static constructor binds every Java method once by name and JNI
 * signature, and each public method forwards to one bound handle on the Java object this proxy
 * holds. Calls with two or more arguments build a JavaMethodArguments block, pass it, and dispose
 * it in a finally. One-argument setters hand the value straight to CallVoid.
 */
using System.Collections;
using Codemesh.JuggerNET;

namespace javax.jms {
    [JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
    public class QueueSenderImpl : JuggerNETProxyObject, QueueSender, MessageProducer {
        private static JavaClass _cmj_theClass;
        private static JavaMethod getQueueFld_0;
        private static JavaMethod sendFld_1;
        private static JavaMethod sendFld_2;
        private static JavaMethod sendFld_3;
        private static JavaMethod sendFld_4;
        private static JavaMethod setDisableMessageIDFld_5;
        private static JavaMethod getDisableMessageIDFld_6;
        private static JavaMethod setDisableMessageTimestampFld_7;
        private static JavaMethod getDisableMessageTimestampFld_8;
        private static JavaMethod setDeliveryModeFld_9;
        private static JavaMethod getDeliveryModeFld_10;
        private static JavaMethod setPriorityFld_11;
        private static JavaMethod getPriorityFld_12;
        private static JavaMethod setTimeToLiveFld_13;
        private static JavaMethod getTimeToLiveFld_14;
        private static JavaMethod getDestinationFld_15;
        private static JavaMethod closeFld_16;
        private static JavaMethod sendFld_17;
        private static JavaMethod sendFld_18;

        /// <summary>
        /// Registration must come before the method bindings because each binding takes
        /// _cmj_theClass. Six bindings share the Java name send and differ only by descriptor. For
        /// example, "(Ljavax/jms/Message;IIJ)V" means message, int delivery mode, int priority and
        /// long time to live.
        /// </summary>
        static QueueSenderImpl() {
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/QueueSender",
                typeof( javax.jms.QueueSender), typeof(javax.jms.QueueSenderImpl), null);
            getQueueFld_0 = new JavaMethod(_cmj_theClass, typeof( javax.jms.Queue), "getQueue", "()Ljavax/jms/Queue;", false, false);
            sendFld_1 = new JavaMethod(_cmj_theClass, typeof( void), "send", "(Ljavax/jms/Message;)V", false, false);
            sendFld_2 = new JavaMethod(_cmj_theClass, typeof( void), "send", "(Ljavax/jms/Message;IIJ)V", false, false);
            sendFld_3 = new JavaMethod(_cmj_theClass, typeof( void), "send", "(Ljavax/jms/Queue;Ljavax/jms/Message;)V", false, false);
            sendFld_4 = new JavaMethod(_cmj_theClass, typeof( void), "send", "(Ljavax/jms/Queue;Ljavax/jms/Message;IIJ)V", false, false);
            setDisableMessageIDFld_5 = new JavaMethod(_cmj_theClass, typeof( void), "setDisableMessageID", "(Z)V", false, false);
            getDisableMessageIDFld_6 = new JavaMethod(_cmj_theClass, typeof( bool), "getDisableMessageID", "()Z", false, false);
            setDisableMessageTimestampFld_7 = new JavaMethod(_cmj_theClass, typeof( void), "setDisableMessageTimestamp", "(Z)V", false, false);
            getDisableMessageTimestampFld_8 = new JavaMethod(_cmj_theClass, typeof( bool), "getDisableMessageTimestamp", "()Z", false, false);
            setDeliveryModeFld_9 = new JavaMethod(_cmj_theClass, typeof( void), "setDeliveryMode", "(I)V", false, false);
            getDeliveryModeFld_10 = new JavaMethod(_cmj_theClass, typeof( int), "getDeliveryMode", "()I", false, false);
            setPriorityFld_11 = new JavaMethod(_cmj_theClass, typeof( void), "setPriority", "(I)V", false, false);
            getPriorityFld_12 = new JavaMethod(_cmj_theClass, typeof( int), "getPriority", "()I", false, false);
            setTimeToLiveFld_13 = new JavaMethod(_cmj_theClass, typeof( void), "setTimeToLive", "(J)V", false, false);
            getTimeToLiveFld_14 = new JavaMethod(_cmj_theClass, typeof( long), "getTimeToLive", "()J", false, false);
            getDestinationFld_15 = new JavaMethod(_cmj_theClass, typeof( javax.jms.Destination), "getDestination", "()Ljavax/jms/Destination;", false, false);
            closeFld_16 = new JavaMethod(_cmj_theClass, typeof( void), "close", "()V", false, false);
            sendFld_17 = new JavaMethod(_cmj_theClass, typeof( void), "send", "(Ljavax/jms/Destination;Ljavax/jms/Message;)V", false, false);
            sendFld_18 = new JavaMethod(_cmj_theClass, typeof( void), "send", "(Ljavax/jms/Destination;Ljavax/jms/Message;IIJ)V", false, false);
        }

        public QueueSenderImpl(JNIHandle jobj) : base(jobj) {
        }
        /// <summary>
        /// Returns null unless the object is a QueueSender on the Java side. A match gets a new
        /// proxy around the reference from JObjectDuplicate instead of sharing the source's handle.
        /// </summary>
        public static QueueSenderImpl From(object proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy) proxy)) {
                return new javax.jms.QueueSenderImpl(new JNIHandle((long)((JavaProxy)proxy).JObjectDuplicate));
            } else {
                return null;
            }
        }

        public javax.jms.Queue getQueue() {
            return    (javax.jms.Queue)getQueueFld_0.CallObject(this, typeof(javax.jms.Queue), false);
        }

        /// <summary>
        /// Per JMS, this sends to the sender's own queue using its current delivery mode, priority
        /// and time to live, which the setters below change.
        /// </summary>
        public void send(javax.jms.Message message) {
            sendFld_1.CallVoid(this, message, typeof(javax.jms.Message));
        }

        /// <summary>
        /// The values fill a four-slot block in the order of the "IIJ" descriptor. Swapping
        /// deliveryMode and priority would still compile, since both are int, but would send each
        /// value to the wrong Java parameter. For example, send(m, 2, 4, 0) passes delivery mode 2,
        /// priority 4 and time to live 0; in JMS a time to live of 0 means the message never
        /// expires. The finally releases the block even if Java throws.
        /// </summary>
        public void send(javax.jms.Message message, int deliveryMode, int priority, long timeToLive) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[4]).Add(message, typeof(javax.jms.Message)).Add(deliveryMode).Add(priority).Add(timeToLive);
            try {
                sendFld_2.CallVoid(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        /// <summary>
        /// Queue and message go into a two-slot block, queue first, to match the descriptor, so the
        /// queue is named per call instead of taken from the sender.
        /// </summary>
        public void send(javax.jms.Queue queue, javax.jms.Message message) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[2]).Add(queue, typeof(javax.jms.Queue)).Add(message, typeof(javax.jms.Message));
            try {
                sendFld_3.CallVoid(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        /// <summary>
        /// Uses five slots: queue, then message, then the same three per-message values, in the
        /// same order as the four-argument send.
        /// </summary>
        public void send(javax.jms.Queue queue, javax.jms.Message message, int deliveryMode, int priority, long timeToLive) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[5]).Add(queue, typeof(javax.jms.Queue)).Add(message, typeof(javax.jms.Message)).Add(deliveryMode).Add(priority).Add(timeToLive);
            try {
                sendFld_4.CallVoid(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        /// <summary>
        /// In JMS this flag and the timestamp flag are hints only, and a provider may still set IDs
        /// and timestamps.
        /// </summary>
        public void setDisableMessageID(bool value) {
            setDisableMessageIDFld_5.CallVoid(this, value);
        }

        public bool getDisableMessageID() {
            return    getDisableMessageIDFld_6.CallBool(this);
        }

        public void setDisableMessageTimestamp(bool value) {
            setDisableMessageTimestampFld_7.CallVoid(this, value);
        }

        public bool getDisableMessageTimestamp() {
            return    getDisableMessageTimestampFld_8.CallBool(this);
        }

        /// <summary>
        /// No range check happens on this side; the int goes straight to Java, which decides which
        /// values it accepts.
        /// </summary>
        public void setDeliveryMode(int deliveryMode) {
            setDeliveryModeFld_9.CallVoid(this, deliveryMode);
        }

        public int getDeliveryMode() {
            return    getDeliveryModeFld_10.CallInt(this);
        }

        /// <summary>
        /// In JMS, priorities run from 0 to 9, and 4 is the default.
        /// </summary>
        public void setPriority(int defaultPriority) {
            setPriorityFld_11.CallVoid(this, defaultPriority);
        }

        public int getPriority() {
            return    getPriorityFld_12.CallInt(this);
        }

        /// <summary>
        /// In JMS this is in milliseconds, and 0 means sent messages do not expire.
        /// </summary>
        public void setTimeToLive(long timeToLive) {
            setTimeToLiveFld_13.CallVoid(this, timeToLive);
        }

        public long getTimeToLive() {
            return    getTimeToLiveFld_14.CallLong(this);
        }

        public javax.jms.Destination getDestination() {
            return    (javax.jms.Destination)getDestinationFld_15.CallObject(this, typeof(javax.jms.Destination), false);
        }

        public void close() {
            closeFld_16.CallVoid(this);
        }

        /// <summary>
        /// Takes any Destination, not only a queue. C# overload resolution picks this form or the
        /// Queue form by the static type of the argument, and each form maps to its own Java
        /// descriptor.
        /// </summary>
        public void send(javax.jms.Destination destination, javax.jms.Message message) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[2]).Add(destination, typeof(javax.jms.Destination)).Add(message, typeof(javax.jms.Message));
            try {
                sendFld_17.CallVoid(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        /// <summary>
        /// Uses the same five-slot layout as the Queue form but is bound to the Destination
        /// descriptor.
        /// </summary>
        public void send(javax.jms.Destination destination, javax.jms.Message message, int deliveryMode, int priority, long timeToLive) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[5]).Add(destination, typeof(javax.jms.Destination)).Add(message, typeof(javax.jms.Message)).Add(deliveryMode).Add(priority).Add(timeToLive);
            try {
                sendFld_18.CallVoid(this, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

    } // class

} // package
