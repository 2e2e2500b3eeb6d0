/*
 * Wraps a Java XA topic session so .NET code can drive it through the Session, XASession,
 * XATopicSession and Runnable interfaces. It covers transactions, message and destination
 * factories, consumers, producers, subscribers, browsers and listener wiring. A static constructor
 * registers the Java class and binds every Java method once by name and JNI descriptor into static
 * fields, and each public method forwards to its binding with this wrapper as the target. Methods
 * with arguments pack them into a fixed-size jvalue array through a chained JavaMethodArguments
 * list that is disposed when the call ends. Object results come back cast to the declared
 * interface type.
 */
using System;
using Codemesh.JuggerNET;

namespace javax.jms
{
	/// <summary> 
	/// Source Java Interface Name: javax.jms.XATopicSession.
	/// </summary>
	[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
	public class XATopicSessionImpl : Codemesh.JuggerNET.JuggerNETProxyObject, javax.jms.Session, javax.jms.XASession, javax.jms.XATopicSession, java.lang.Runnable
	{
		/// <summary>
		/// Registered class handle that every binding below depends on; it is assigned first in the
		/// static constructor.
		/// </summary>
		private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
		
		/// <summary>
		/// One binding per Java method. Overloads such as the three createConsumer entries share a
		/// name and differ only in descriptor, so the field, not the name, selects the overload.
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod getTopicSessionFld_0;
		private static Codemesh.JuggerNET.JavaMethod getSessionFld_1;
		private static Codemesh.JuggerNET.JavaMethod getXAResourceFld_2;
		private static Codemesh.JuggerNET.JavaMethod getTransactedFld_3;
		private static Codemesh.JuggerNET.JavaMethod commitFld_4;
		private static Codemesh.JuggerNET.JavaMethod rollbackFld_5;
		private static Codemesh.JuggerNET.JavaMethod createBytesMessageFld_6;
		private static Codemesh.JuggerNET.JavaMethod createMapMessageFld_7;
		private static Codemesh.JuggerNET.JavaMethod createMessageFld_8;
		private static Codemesh.JuggerNET.JavaMethod createObjectMessageFld_9;
		private static Codemesh.JuggerNET.JavaMethod createObjectMessageFld_10;
		private static Codemesh.JuggerNET.JavaMethod createStreamMessageFld_11;
		private static Codemesh.JuggerNET.JavaMethod createTextMessageFld_12;
		private static Codemesh.JuggerNET.JavaMethod createTextMessageFld_13;
		private static Codemesh.JuggerNET.JavaMethod getAcknowledgeModeFld_14;
		private static Codemesh.JuggerNET.JavaMethod closeFld_15;
		private static Codemesh.JuggerNET.JavaMethod recoverFld_16;
		private static Codemesh.JuggerNET.JavaMethod getMessageListenerFld_17;
		private static Codemesh.JuggerNET.JavaMethod setMessageListenerFld_18;
		private static Codemesh.JuggerNET.JavaMethod runFld_19;
		private static Codemesh.JuggerNET.JavaMethod createProducerFld_20;
		private static Codemesh.JuggerNET.JavaMethod createConsumerFld_21;
		private static Codemesh.JuggerNET.JavaMethod createConsumerFld_22;
		private static Codemesh.JuggerNET.JavaMethod createConsumerFld_23;
		private static Codemesh.JuggerNET.JavaMethod createQueueFld_24;
		private static Codemesh.JuggerNET.JavaMethod createTopicFld_25;
		private static Codemesh.JuggerNET.JavaMethod createDurableSubscriberFld_26;
		private static Codemesh.JuggerNET.JavaMethod createDurableSubscriberFld_27;
		private static Codemesh.JuggerNET.JavaMethod createBrowserFld_28;
		private static Codemesh.JuggerNET.JavaMethod createBrowserFld_29;
		private static Codemesh.JuggerNET.JavaMethod createTemporaryQueueFld_30;
		private static Codemesh.JuggerNET.JavaMethod createTemporaryTopicFld_31;
		private static Codemesh.JuggerNET.JavaMethod unsubscribeFld_32;
		
		/// <summary>
		/// Runs once before first use, and every forwarding method reads these static fields. If
		/// anything here throws, later uses of the type raise TypeInitializationException.
		/// </summary>
		static XATopicSessionImpl()
		{
			_cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/XATopicSession", typeof(javax.jms.XATopicSession), typeof(javax.jms.XATopicSessionImpl), null);
			getTopicSessionFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TopicSession), "getTopicSession","()Ljavax/jms/TopicSession;", isStatic: false, isInterfaceMethod: false);
			getSessionFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Session), "getSession","()Ljavax/jms/Session;", isStatic: false, isInterfaceMethod: false);
			getXAResourceFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.transaction.xa.XAResource), "getXAResource","()Ljavax/transaction/xa/XAResource;", isStatic: false, isInterfaceMethod: false);
			getTransactedFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Boolean), "getTransacted","()Z", isStatic: false, isInterfaceMethod: false);
			commitFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "commit","()V", isStatic: false, isInterfaceMethod: false);
			rollbackFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "rollback","()V", isStatic: false, isInterfaceMethod: false);
			createBytesMessageFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.BytesMessage), "createBytesMessage","()Ljavax/jms/BytesMessage;", isStatic: false, isInterfaceMethod: false);
			createMapMessageFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MapMessage), "createMapMessage","()Ljavax/jms/MapMessage;", isStatic: false, isInterfaceMethod: false);
			createMessageFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Message), "createMessage","()Ljavax/jms/Message;", isStatic: false, isInterfaceMethod: false);
			createObjectMessageFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.ObjectMessage), "createObjectMessage","()Ljavax/jms/ObjectMessage;", isStatic: false, isInterfaceMethod: false);
			// This overload's descriptor takes one Serializable argument; the no-argument form on
			// the line above is a separate binding with its own descriptor.
			createObjectMessageFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.ObjectMessage), "createObjectMessage","(Ljava/io/Serializable;)Ljavax/jms/ObjectMessage;", isStatic: false, isInterfaceMethod: false);
			createStreamMessageFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.StreamMessage), "createStreamMessage","()Ljavax/jms/StreamMessage;", isStatic: false, isInterfaceMethod: false);
			createTextMessageFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TextMessage), "createTextMessage","()Ljavax/jms/TextMessage;", isStatic: false, isInterfaceMethod: false);
			createTextMessageFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TextMessage), "createTextMessage","(Ljava/lang/String;)Ljavax/jms/TextMessage;", isStatic: false, isInterfaceMethod: false);
			getAcknowledgeModeFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int32), "getAcknowledgeMode","()I", isStatic: false, isInterfaceMethod: false);
			closeFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "close","()V", isStatic: false, isInterfaceMethod: false);
			recoverFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "recover","()V", isStatic: false, isInterfaceMethod: false);
			getMessageListenerFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MessageListener), "getMessageListener","()Ljavax/jms/MessageListener;", isStatic: false, isInterfaceMethod: false);
			setMessageListenerFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setMessageListener","(Ljavax/jms/MessageListener;)V", isStatic: false, isInterfaceMethod: false);
			runFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "run","()V", isStatic: false, isInterfaceMethod: false);
			createProducerFld_20 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MessageProducer), "createProducer","(Ljavax/jms/Destination;)Ljavax/jms/MessageProducer;", isStatic: false, isInterfaceMethod: false);
			createConsumerFld_21 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MessageConsumer), "createConsumer","(Ljavax/jms/Destination;)Ljavax/jms/MessageConsumer;", isStatic: false, isInterfaceMethod: false);
			createConsumerFld_22 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MessageConsumer), "createConsumer","(Ljavax/jms/Destination;Ljava/lang/String;)Ljavax/jms/MessageConsumer;", isStatic: false, isInterfaceMethod: false);
			// The trailing Z is the Java boolean noLocal parameter, which follows the destination
			// and the selector string.
			createConsumerFld_23 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.MessageConsumer), "createConsumer","(Ljavax/jms/Destination;Ljava/lang/String;Z)Ljavax/jms/MessageConsumer;", isStatic: false, isInterfaceMethod: false);
			createQueueFld_24 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Queue), "createQueue","(Ljava/lang/String;)Ljavax/jms/Queue;", isStatic: false, isInterfaceMethod: false);
			createTopicFld_25 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Topic), "createTopic","(Ljava/lang/String;)Ljavax/jms/Topic;", isStatic: false, isInterfaceMethod: false);
			createDurableSubscriberFld_26 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TopicSubscriber), "createDurableSubscriber","(Ljavax/jms/Topic;Ljava/lang/String;)Ljavax/jms/TopicSubscriber;", isStatic: false, isInterfaceMethod: false);
			// Four parameters in order: topic, subscription name, selector string and boolean
			// noLocal. The matching C# overload must add its arguments in the same sequence.
			createDurableSubscriberFld_27 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TopicSubscriber), "createDurableSubscriber","(Ljavax/jms/Topic;Ljava/lang/String;Ljava/lang/String;Z)Ljavax/jms/TopicSubscriber;", isStatic: false, isInterfaceMethod: false);
			createBrowserFld_28 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.QueueBrowser), "createBrowser","(Ljavax/jms/Queue;)Ljavax/jms/QueueBrowser;", isStatic: false, isInterfaceMethod: false);
			createBrowserFld_29 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.QueueBrowser), "createBrowser","(Ljavax/jms/Queue;Ljava/lang/String;)Ljavax/jms/QueueBrowser;", isStatic: false, isInterfaceMethod: false);
			createTemporaryQueueFld_30 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TemporaryQueue), "createTemporaryQueue","()Ljavax/jms/TemporaryQueue;", isStatic: false, isInterfaceMethod: false);
			createTemporaryTopicFld_31 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.TemporaryTopic), "createTemporaryTopic","()Ljavax/jms/TemporaryTopic;", isStatic: false, isInterfaceMethod: false);
			unsubscribeFld_32 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "unsubscribe","(Ljava/lang/String;)V", isStatic: false, isInterfaceMethod: false);
		}
		
		/// <summary>
		/// Wraps an existing Java object by handle; no Java constructor runs.
		/// </summary>
		public XATopicSessionImpl(Codemesh.JuggerNET.JNIHandle jobj) : base(jobj)
		{}
		
		public static XATopicSessionImpl From(object proxy)
		{
			// Returns null when the proxy's Java object is not an XATopicSession, and an argument
			// that is not a JavaProxy throws on the cast. A match gets a new wrapper over a new
			// JNIHandle built from JObjectDuplicate.
			if (_cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy)proxy))
				 return new XATopicSessionImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy)proxy).JObjectDuplicate));
			else return null; 			
		}
		
		public javax.jms.TopicSession getTopicSession()
		{
			// The result is cast to TopicSession, the return type named in the descriptor.
			return  (javax.jms.TopicSession)getTopicSessionFld_0.CallObject(this, typeof(javax.jms.TopicSession), false);
		}
		
		public javax.jms.Session getSession()
		{
			return  (javax.jms.Session)getSessionFld_1.CallObject(this, typeof(javax.jms.Session), false);
		}
		
		public javax.transaction.xa.XAResource getXAResource()
		{
			// The cast follows the descriptor's return type, javax/transaction/xa/XAResource.
			return  (javax.transaction.xa.XAResource)getXAResourceFld_2.CallObject(this, typeof(javax.transaction.xa.XAResource), false);
		}
		
		public bool getTransacted()
		{
			// The Java boolean comes back through CallBool and is cast to a C# bool.
			return (bool)getTransactedFld_3.CallBool(this);
		}
		
		public void commit()
		{
			// Nothing in this method catches failures, so whatever the call raises reaches the
			// caller unchanged.
			commitFld_4.CallVoid(this);
		}
		
		public void rollback()
		{
			// Like commit, this has no try/catch, so a failing rollback propagates straight to the
			// caller.
			rollbackFld_5.CallVoid(this);
		}
		
		public javax.jms.BytesMessage createBytesMessage()
		{
			return  (javax.jms.BytesMessage)createBytesMessageFld_6.CallObject(this, typeof(javax.jms.BytesMessage), false);
		}
		
		public javax.jms.MapMessage createMapMessage()
		{
			return  (javax.jms.MapMessage)createMapMessageFld_7.CallObject(this, typeof(javax.jms.MapMessage), false);
		}
		
		public javax.jms.Message createMessage()
		{
			return  (javax.jms.Message)createMessageFld_8.CallObject(this, typeof(javax.jms.Message), false);
		}
		
		public javax.jms.ObjectMessage createObjectMessage()
		{
			// The parameterless overload uses its own binding, not the Serializable one, even
			// though both forward to createObjectMessage.
			return  (javax.jms.ObjectMessage)createObjectMessageFld_9.CallObject(this, typeof(javax.jms.ObjectMessage), false);
		}
		
		public javax.jms.ObjectMessage createObjectMessage(java.io.Serializable @object)
		{
			jvalue[] _jargs = new jvalue[1];
			// Passing typeof(Serializable) with the argument types the slot as that interface,
			// which matches the descriptor's single parameter.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(@object, typeof(java.io.Serializable)))
			{
				return  (javax.jms.ObjectMessage)createObjectMessageFld_10.CallObject(this, typeof(javax.jms.ObjectMessage), false, _jniArgs);
			}
		}
		
		public javax.jms.StreamMessage createStreamMessage()
		{
			return  (javax.jms.StreamMessage)createStreamMessageFld_11.CallObject(this, typeof(javax.jms.StreamMessage), false);
		}
		
		public javax.jms.TextMessage createTextMessage()
		{
			return  (javax.jms.TextMessage)createTextMessageFld_12.CallObject(this, typeof(javax.jms.TextMessage), false);
		}
		
		public javax.jms.TextMessage createTextMessage(string text)
		{
			jvalue[] _jargs = new jvalue[1];
			// The string is added without an explicit type, unlike the interface-typed arguments
			// elsewhere in this class.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(text))
			{
				return  (javax.jms.TextMessage)createTextMessageFld_13.CallObject(this, typeof(javax.jms.TextMessage), false, _jniArgs);
			}
		}
		
		public int getAcknowledgeMode()
		{
			// Returns the raw Java int acknowledge mode; no mapping to a .NET type is done here.
			return (int)getAcknowledgeModeFld_14.CallInt(this);
		}
		
		public void close()
		{
			// This closes the Java session only; the wrapper object itself is not disposed here.
			closeFld_15.CallVoid(this);
		}
		
		public void recover()
		{
			recoverFld_16.CallVoid(this);
		}
		
		public javax.jms.MessageListener getMessageListener()
		{
			return  (javax.jms.MessageListener)getMessageListenerFld_17.CallObject(this, typeof(javax.jms.MessageListener), false);
		}
		
		public void setMessageListener(javax.jms.MessageListener listener)
		{
			// The listener and its interface type go directly to CallVoid instead of through a
			// JavaMethodArguments list.
			setMessageListenerFld_18.CallVoid(this, listener, typeof(javax.jms.MessageListener));
		}
		
		public void run()
		{
			// Satisfies Runnable by forwarding run to the Java session object.
			runFld_19.CallVoid(this);
		}
		
		public javax.jms.MessageProducer createProducer(javax.jms.Destination destination)
		{
			jvalue[] _jargs = new jvalue[1];
			// A one-slot array for the Destination argument; the slot count must equal the number
			// of Add calls.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(destination, typeof(javax.jms.Destination)))
			{
				return  (javax.jms.MessageProducer)createProducerFld_20.CallObject(this, typeof(javax.jms.MessageProducer), false, _jniArgs);
			}
		}
		
		public javax.jms.MessageConsumer createConsumer(javax.jms.Destination destination)
		{
			jvalue[] _jargs = new jvalue[1];
			// The destination is typed as the Destination interface, the single parameter of this
			// overload's descriptor.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(destination, typeof(javax.jms.Destination)))
			{
				return  (javax.jms.MessageConsumer)createConsumerFld_21.CallObject(this, typeof(javax.jms.MessageConsumer), false, _jniArgs);
			}
		}
		
		public javax.jms.MessageConsumer createConsumer(javax.jms.Destination destination, string messageSelector)
		{
			jvalue[] _jargs = new jvalue[2];
			// Two slots, destination then selector, in the order of
			// "(Ljavax/jms/Destination;Ljava/lang/String;)".
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(destination, typeof(javax.jms.Destination)).Add(messageSelector))
			{
				return  (javax.jms.MessageConsumer)createConsumerFld_22.CallObject(this, typeof(javax.jms.MessageConsumer), false, _jniArgs);
			}
		}
		
		public javax.jms.MessageConsumer createConsumer(javax.jms.Destination destination, string messageSelector, bool NoLocal)
		{
			jvalue[] _jargs = new jvalue[3];
			// Three slots in descriptor order: destination, selector, then NoLocal as a Java
			// boolean. For example, createConsumer(t, "a > 1", true) fills the slots as t, "a >
			// 1", true.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(destination, typeof(javax.jms.Destination)).Add(messageSelector).Add(NoLocal))
			{
				return  (javax.jms.MessageConsumer)createConsumerFld_23.CallObject(this, typeof(javax.jms.MessageConsumer), false, _jniArgs);
			}
		}
		
		public javax.jms.Queue createQueue(string queueName)
		{
			jvalue[] _jargs = new jvalue[1];
			// No check is made on queueName here; it is passed on as given.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(queueName))
			{
				return  (javax.jms.Queue)createQueueFld_24.CallObject(this, typeof(javax.jms.Queue), false, _jniArgs);
			}
		}
		
		public javax.jms.Topic createTopic(string topicName)
		{
			jvalue[] _jargs = new jvalue[1];
			// As with createQueue, the topic name is forwarded unchecked in a single string slot.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(topicName))
			{
				return  (javax.jms.Topic)createTopicFld_25.CallObject(this, typeof(javax.jms.Topic), false, _jniArgs);
			}
		}
		
		public javax.jms.TopicSubscriber createDurableSubscriber(javax.jms.Topic topic, string name)
		{
			jvalue[] _jargs = new jvalue[2];
			// The topic is typed by interface and the subscription name added as a plain string,
			// in descriptor order.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(topic, typeof(javax.jms.Topic)).Add(name))
			{
				return  (javax.jms.TopicSubscriber)createDurableSubscriberFld_26.CallObject(this, typeof(javax.jms.TopicSubscriber), false, _jniArgs);
			}
		}
		
		public javax.jms.TopicSubscriber createDurableSubscriber(javax.jms.Topic topic, string name, string messageSelector, bool noLocal)
		{
			jvalue[] _jargs = new jvalue[4];
			// Four slots matching the four-parameter descriptor; the array length 4 must equal the
			// number of chained Add calls.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(topic, typeof(javax.jms.Topic)).Add(name).Add(messageSelector).Add(noLocal))
			{
				return  (javax.jms.TopicSubscriber)createDurableSubscriberFld_27.CallObject(this, typeof(javax.jms.TopicSubscriber), false, _jniArgs);
			}
		}
		
		public javax.jms.QueueBrowser createBrowser(javax.jms.Queue queue)
		{
			jvalue[] _jargs = new jvalue[1];
			// The queue argument is typed as the Queue interface to match the descriptor.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(queue, typeof(javax.jms.Queue)))
			{
				return  (javax.jms.QueueBrowser)createBrowserFld_28.CallObject(this, typeof(javax.jms.QueueBrowser), false, _jniArgs);
			}
		}
		
		public javax.jms.QueueBrowser createBrowser(javax.jms.Queue queue, string messageSelector)
		{
			jvalue[] _jargs = new jvalue[2];
			// Two slots, queue then selector string, matching the two-parameter browser
			// descriptor.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(queue, typeof(javax.jms.Queue)).Add(messageSelector))
			{
				return  (javax.jms.QueueBrowser)createBrowserFld_29.CallObject(this, typeof(javax.jms.QueueBrowser), false, _jniArgs);
			}
		}
		
		public javax.jms.TemporaryQueue createTemporaryQueue()
		{
			// Takes no arguments, so the call is made without an argument list.
			return  (javax.jms.TemporaryQueue)createTemporaryQueueFld_30.CallObject(this, typeof(javax.jms.TemporaryQueue), false);
		}
		
		public javax.jms.TemporaryTopic createTemporaryTopic()
		{
			return  (javax.jms.TemporaryTopic)createTemporaryTopicFld_31.CallObject(this, typeof(javax.jms.TemporaryTopic), false);
		}
		
		public void unsubscribe(string name)
		{
			// The name goes straight to CallVoid without a JavaMethodArguments list.
			unsubscribeFld_32.CallVoid(this, name);
		}
	}
}
