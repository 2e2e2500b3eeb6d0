/*
 * Wraps a Java JMS queue receiver so .NET callers can take messages from a queue, read its
 * selector and listener, and close it. The static constructor registers the Java interface once
 * and binds each Java method by name and JNI signature. Every public method then forwards through
 * one of those bound handles to the Java object this proxy holds. Instances come either from a raw
 * handle or from From, which rewraps an existing proxy.
 */
using System;
using System.Collections;
using Codemesh.JuggerNET;

namespace javax.jms {
    [JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
    public class QueueReceiverImpl : JuggerNETProxyObject, QueueReceiver, MessageConsumer {
        private static JavaClass _cmj_theClass;
        private static JavaMethod getQueueFld_0;
        private static JavaMethod getMessageSelectorFld_1;
        private static JavaMethod getMessageListenerFld_2;
        private static JavaMethod setMessageListenerFld_3;
        private static JavaMethod receiveFld_4;
        private static JavaMethod receiveFld_5;
        private static JavaMethod receiveNoWaitFld_6;
        private static JavaMethod closeFld_7;

        /// <summary>
        /// Runs once before first use. Every binding below takes _cmj_theClass, so registration
        /// must come first. The descriptor selects the Java overload: for example, "(J)" binds the
        /// receive that takes one long.
        /// </summary>
        static QueueReceiverImpl() {
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/QueueReceiver",
                typeof( javax.jms.QueueReceiver), typeof(javax.jms.QueueReceiverImpl), null);
            getQueueFld_0 = new JavaMethod(_cmj_theClass, typeof( javax.jms.Queue), "getQueue", "()Ljavax/jms/Queue;", false, false);
            getMessageSelectorFld_1 = new JavaMethod(_cmj_theClass, typeof( string), "getMessageSelector", "()Ljava/lang/String;", false, false);
            getMessageListenerFld_2 = new JavaMethod(_cmj_theClass, typeof( javax.jms.MessageListener), "getMessageListener", "()Ljavax/jms/MessageListener;", false, false);
            setMessageListenerFld_3 = new JavaMethod(_cmj_theClass, typeof( void), "setMessageListener", "(Ljavax/jms/MessageListener;)V", false, false);
            receiveFld_4 = new JavaMethod(_cmj_theClass, typeof( javax.jms.Message), "receive", "()Ljavax/jms/Message;", false, false);
            receiveFld_5 = new JavaMethod(_cmj_theClass, typeof( javax.jms.Message), "receive", "(J)Ljavax/jms/Message;", false, false);
            receiveNoWaitFld_6 = new JavaMethod(_cmj_theClass, typeof( javax.jms.Message), "receiveNoWait", "()Ljavax/jms/Message;", false, false);
            closeFld_7 = new JavaMethod(_cmj_theClass, typeof( void), "close", "()V", false, false);
        }

        public QueueReceiverImpl(JNIHandle jobj) : base(jobj) {
        }
        /// <summary>
        /// Returns null when the Java object is not a QueueReceiver. Otherwise it wraps the
        /// reference from JObjectDuplicate, so the new proxy gets its own handle instead of sharing
        /// the source's. An argument that is not a JavaProxy fails the cast with
        /// InvalidCastException.
        /// </summary>
        public static QueueReceiverImpl From(object proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy) proxy)) {
                return new javax.jms.QueueReceiverImpl(new JNIHandle((long)((JavaProxy)proxy).JObjectDuplicate));
            } else {
                return null;
            }
        }

        public javax.jms.Queue getQueue() {
            return    (javax.jms.Queue)getQueueFld_0.CallObject(this, typeof(javax.jms.Queue), false);
        }

        public string getMessageSelector() {
            return    (string)getMessageSelectorFld_1.CallString(this);
        }

        public javax.jms.MessageListener getMessageListener() {
            return    (javax.jms.MessageListener)getMessageListenerFld_2.CallObject(this, typeof(javax.jms.MessageListener), false);
        }

        public void setMessageListener(javax.jms.MessageListener listener) {
            setMessageListenerFld_3.CallVoid(this, listener, typeof(javax.jms.MessageListener));
        }

        /// <summary>
        /// In the JMS API this form waits with no time limit until a message arrives or the
        /// consumer is closed.
        /// </summary>
        public javax.jms.Message receive() {
            return    (javax.jms.Message)receiveFld_4.CallObject(this, typeof(javax.jms.Message), false);
        }

        /// <summary>
        /// The long goes into a one-slot argument block that matches the "(J)" signature, and the
        /// finally releases the block whether the Java call returns or throws. In JMS a timeout of
        /// 0 means wait without limit, and an expired timeout yields null.
        /// </summary>
        public javax.jms.Message receive(long timeout) {
            JavaMethodArguments __cmjProxyCallParms = new JavaMethodArguments(new jvalue[1]).Add(timeout);
            try {
                return    (javax.jms.Message)receiveFld_5.CallObject(this, typeof(javax.jms.Message), false, __cmjProxyCallParms);
            } finally {
                __cmjProxyCallParms.Dispose();
            }
        }

        /// <summary>
        /// Per JMS, this returns null at once when no message is ready.
        /// </summary>
        public javax.jms.Message receiveNoWait() {
            return    (javax.jms.Message)receiveNoWaitFld_6.CallObject(this, typeof(javax.jms.Message), false);
        }

        public void close() {
            closeFld_7.CallVoid(this);
        }

    } // class

} // package
