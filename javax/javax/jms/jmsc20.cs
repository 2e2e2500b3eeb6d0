/*
 * Lets .NET callers drive a Java message object and a Java reflection array through the JuggerNET
 * bridge, with every member forwarding to the Java side rather than keeping its own state.
 * MessageImpl holds a handle to one Java message. Its static constructor resolves the Java class,
 * 45 methods and three static fields once, and each instance member then calls the matching cached
 * descriptor with this handle as the receiver. AccessibleObjectArray wraps a one-dimensional Java
 * array: it creates the array through a cached array constructor and moves elements through the
 * bridge's base array class. Warning CS0109, about unneeded new modifiers, is turned off around
 * both types and restored at the end.
 */
#pragma warning disable 109
using global::System;
namespace javax.jms {
	[Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
	public class MessageImpl: Codemesh.JuggerNET.JuggerNETProxyObject, Message {
		/// <summary>
		/// Takes the handle as given; From passes a freshly duplicated one here rather than sharing
		/// the source proxy's handle.
		/// </summary>
		public MessageImpl(Codemesh.JuggerNET.JNIHandle jobj) : base (jobj) {}
		/// <summary>
		/// Checked conversion: returns a new MessageImpl only when the Java object behind proxy is
		/// an instance of the registered message class, otherwise null, so callers test for null.
		/// The argument must be a JavaProxy or the cast throws InvalidCastException. The new
		/// wrapper gets a duplicated handle, so it and the source proxy each hold their own
		/// reference.
		/// </summary>
		public static MessageImpl From(object proxy) {
			if (_cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy)proxy))
				return new MessageImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy)proxy).JObjectDuplicate));
			else
				return null;
		}
		/// <summary>
		/// Bridge descriptor of the Java message class, set once in the static constructor; it
		/// serves both the type test in From and as the owner of every method and field descriptor
		/// below.
		/// </summary>
		private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
		/// <summary>
		/// Runs once, before the first use of any member, and must register the class first because
		/// every descriptor below is built against it. Each descriptor pairs a Java method name
		/// with its JNI signature and the .NET type the result is converted to. For example,
		/// "(Ljava/lang/String;J)V" takes a String and a long and returns void.
		/// </summary>
		static MessageImpl() {
			// Registers the Java class under both the Message interface and this implementing
			// class.
			_cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/Message", typeof(global::javax.jms.Message), typeof(global::javax.jms.MessageImpl), null);
			getJMSMessageIDFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "getJMSMessageID", "()Ljava/lang/String;", false, false);
			setJMSMessageIDFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSMessageID", "(Ljava/lang/String;)V", false, false);
			getJMSTimestampFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "getJMSTimestamp", "()J", false, false);
			setJMSTimestampFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSTimestamp", "(J)V", false, false);
			// The "()[B" signature returns a Java byte array, so the .NET result type is the
			// bridge's byteArray wrapper rather than byte[].
			getJMSCorrelationIDAsBytesFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::Codemesh.JuggerNET.byteArray), "getJMSCorrelationIDAsBytes", "()[B", false, false);
			setJMSCorrelationIDAsBytesFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSCorrelationIDAsBytes", "([B)V", false, false);
			setJMSCorrelationIDFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSCorrelationID", "(Ljava/lang/String;)V", false, false);
			getJMSCorrelationIDFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "getJMSCorrelationID", "()Ljava/lang/String;", false, false);
			// Destination results come back as Java objects, and the bridge is given the
			// Destination interface type to build the proxy from.
			getJMSReplyToFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::javax.jms.Destination), "getJMSReplyTo", "()Ljavax/jms/Destination;", false, false);
			setJMSReplyToFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSReplyTo", "(Ljavax/jms/Destination;)V", false, false);
			getJMSDestinationFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::javax.jms.Destination), "getJMSDestination", "()Ljavax/jms/Destination;", false, false);
			setJMSDestinationFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSDestination", "(Ljavax/jms/Destination;)V", false, false);
			getJMSDeliveryModeFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getJMSDeliveryMode", "()I", false, false);
			setJMSDeliveryModeFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSDeliveryMode", "(I)V", false, false);
			getJMSRedeliveredFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "getJMSRedelivered", "()Z", false, false);
			setJMSRedeliveredFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSRedelivered", "(Z)V", false, false);
			getJMSTypeFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "getJMSType", "()Ljava/lang/String;", false, false);
			setJMSTypeFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSType", "(Ljava/lang/String;)V", false, false);
			getJMSExpirationFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "getJMSExpiration", "()J", false, false);
			setJMSExpirationFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSExpiration", "(J)V", false, false);
			getJMSPriorityFld_20 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getJMSPriority", "()I", false, false);
			setJMSPriorityFld_21 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSPriority", "(I)V", false, false);
			clearPropertiesFld_22 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "clearProperties", "()V", false, false);
			propertyExistsFld_23 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "propertyExists", "(Ljava/lang/String;)Z", false, false);
			getBooleanPropertyFld_24 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "getBooleanProperty", "(Ljava/lang/String;)Z", false, false);
			getBytePropertyFld_25 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(byte), "getByteProperty", "(Ljava/lang/String;)B", false, false);
			getShortPropertyFld_26 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(short), "getShortProperty", "(Ljava/lang/String;)S", false, false);
			getIntPropertyFld_27 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getIntProperty", "(Ljava/lang/String;)I", false, false);
			getLongPropertyFld_28 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "getLongProperty", "(Ljava/lang/String;)J", false, false);
			getFloatPropertyFld_29 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(float), "getFloatProperty", "(Ljava/lang/String;)F", false, false);
			getDoublePropertyFld_30 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(double), "getDoubleProperty", "(Ljava/lang/String;)D", false, false);
			getStringPropertyFld_31 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "getStringProperty", "(Ljava/lang/String;)Ljava/lang/String;", false, false);
			getObjectPropertyFld_32 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "getObjectProperty", "(Ljava/lang/String;)Ljava/lang/Object;", false, false);
			// getPropertyNames yields a Java Enumeration proxy rather than a .NET collection.
			getPropertyNamesFld_33 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(global::java.util.Enumeration), "getPropertyNames", "()Ljava/util/Enumeration;", false, false);
			setBooleanPropertyFld_34 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setBooleanProperty", "(Ljava/lang/String;Z)V", false, false);
			setBytePropertyFld_35 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setByteProperty", "(Ljava/lang/String;B)V", false, false);
			setShortPropertyFld_36 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setShortProperty", "(Ljava/lang/String;S)V", false, false);
			setIntPropertyFld_37 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setIntProperty", "(Ljava/lang/String;I)V", false, false);
			setLongPropertyFld_38 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setLongProperty", "(Ljava/lang/String;J)V", false, false);
			setFloatPropertyFld_39 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setFloatProperty", "(Ljava/lang/String;F)V", false, false);
			setDoublePropertyFld_40 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setDoubleProperty", "(Ljava/lang/String;D)V", false, false);
			setStringPropertyFld_41 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setStringProperty", "(Ljava/lang/String;Ljava/lang/String;)V", false, false);
			// The java.lang.Object parameter means the bridge has to marshal whatever .NET object
			// is passed.
			setObjectPropertyFld_42 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setObjectProperty", "(Ljava/lang/String;Ljava/lang/Object;)V", false, false);
			acknowledgeFld_43 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "acknowledge", "()V", false, false);
			clearBodyFld_44 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "clearBody", "()V", false, false);
			// Static Java fields use JavaField rather than JavaMethod and are read through the
			// static accessors used by the properties below.
			_cmj_DEFAULT_DELIVERY_MODE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(int), "DEFAULT_DELIVERY_MODE", "I", true, true);
			_cmj_DEFAULT_PRIORITY = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(int), "DEFAULT_PRIORITY", "I", true, true);
			_cmj_DEFAULT_TIME_TO_LIVE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(long), "DEFAULT_TIME_TO_LIVE", "J", true, true);
		}
		/// <summary>
		/// Reads the Java static field on every access; nothing is cached on the .NET side.
		/// </summary>
		public static int DEFAULT_DELIVERY_MODE {
			get {
			int __cmjResult = MessageImpl._cmj_DEFAULT_DELIVERY_MODE.staticintValue;
			return __cmjResult;
			}
		}
		public static int DEFAULT_PRIORITY {
			get {
			int __cmjResult = MessageImpl._cmj_DEFAULT_PRIORITY.staticintValue;
			return __cmjResult;
			}
		}
		/// <summary>
		/// Read as a 64-bit value, matching the "J" type code, through the long accessor rather
		/// than the int one.
		/// </summary>
		public static long DEFAULT_TIME_TO_LIVE {
			get {
			long __cmjResult = MessageImpl._cmj_DEFAULT_TIME_TO_LIVE.staticlongValue;
			return __cmjResult;
			}
		}
		/// <summary>
		/// Cached method descriptors, one per Java method; the numeric suffix only keeps the names
		/// distinct and follows the order in which the static constructor fills them. They are
		/// static, so all instances share them.
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod getJMSMessageIDFld_0;
		private static Codemesh.JuggerNET.JavaMethod setJMSMessageIDFld_1;
		private static Codemesh.JuggerNET.JavaMethod getJMSTimestampFld_2;
		private static Codemesh.JuggerNET.JavaMethod setJMSTimestampFld_3;
		private static Codemesh.JuggerNET.JavaMethod getJMSCorrelationIDAsBytesFld_4;
		private static Codemesh.JuggerNET.JavaMethod setJMSCorrelationIDAsBytesFld_5;
		private static Codemesh.JuggerNET.JavaMethod setJMSCorrelationIDFld_6;
		private static Codemesh.JuggerNET.JavaMethod getJMSCorrelationIDFld_7;
		private static Codemesh.JuggerNET.JavaMethod getJMSReplyToFld_8;
		private static Codemesh.JuggerNET.JavaMethod setJMSReplyToFld_9;
		private static Codemesh.JuggerNET.JavaMethod getJMSDestinationFld_10;
		private static Codemesh.JuggerNET.JavaMethod setJMSDestinationFld_11;
		private static Codemesh.JuggerNET.JavaMethod getJMSDeliveryModeFld_12;
		private static Codemesh.JuggerNET.JavaMethod setJMSDeliveryModeFld_13;
		private static Codemesh.JuggerNET.JavaMethod getJMSRedeliveredFld_14;
		private static Codemesh.JuggerNET.JavaMethod setJMSRedeliveredFld_15;
		private static Codemesh.JuggerNET.JavaMethod getJMSTypeFld_16;
		private static Codemesh.JuggerNET.JavaMethod setJMSTypeFld_17;
		private static Codemesh.JuggerNET.JavaMethod getJMSExpirationFld_18;
		private static Codemesh.JuggerNET.JavaMethod setJMSExpirationFld_19;
		private static Codemesh.JuggerNET.JavaMethod getJMSPriorityFld_20;
		private static Codemesh.JuggerNET.JavaMethod setJMSPriorityFld_21;
		private static Codemesh.JuggerNET.JavaMethod clearPropertiesFld_22;
		private static Codemesh.JuggerNET.JavaMethod propertyExistsFld_23;
		private static Codemesh.JuggerNET.JavaMethod getBooleanPropertyFld_24;
		private static Codemesh.JuggerNET.JavaMethod getBytePropertyFld_25;
		private static Codemesh.JuggerNET.JavaMethod getShortPropertyFld_26;
		private static Codemesh.JuggerNET.JavaMethod getIntPropertyFld_27;
		private static Codemesh.JuggerNET.JavaMethod getLongPropertyFld_28;
		private static Codemesh.JuggerNET.JavaMethod getFloatPropertyFld_29;
		private static Codemesh.JuggerNET.JavaMethod getDoublePropertyFld_30;
		private static Codemesh.JuggerNET.JavaMethod getStringPropertyFld_31;
		private static Codemesh.JuggerNET.JavaMethod getObjectPropertyFld_32;
		private static Codemesh.JuggerNET.JavaMethod getPropertyNamesFld_33;
		private static Codemesh.JuggerNET.JavaMethod setBooleanPropertyFld_34;
		private static Codemesh.JuggerNET.JavaMethod setBytePropertyFld_35;
		private static Codemesh.JuggerNET.JavaMethod setShortPropertyFld_36;
		private static Codemesh.JuggerNET.JavaMethod setIntPropertyFld_37;
		private static Codemesh.JuggerNET.JavaMethod setLongPropertyFld_38;
		private static Codemesh.JuggerNET.JavaMethod setFloatPropertyFld_39;
		private static Codemesh.JuggerNET.JavaMethod setDoublePropertyFld_40;
		private static Codemesh.JuggerNET.JavaMethod setStringPropertyFld_41;
		private static Codemesh.JuggerNET.JavaMethod setObjectPropertyFld_42;
		private static Codemesh.JuggerNET.JavaMethod acknowledgeFld_43;
		private static Codemesh.JuggerNET.JavaMethod clearBodyFld_44;
		/// <summary>
		/// Descriptors for the three Java static fields behind the DEFAULT_ properties.
		/// </summary>
		private static Codemesh.JuggerNET.JavaField _cmj_DEFAULT_DELIVERY_MODE;
		private static Codemesh.JuggerNET.JavaField _cmj_DEFAULT_PRIORITY;
		private static Codemesh.JuggerNET.JavaField _cmj_DEFAULT_TIME_TO_LIVE;
		/// <summary>
		/// Every header getter and setter forwards straight to Java with this instance as receiver.
		/// The value lives in the Java message, so two proxies over the same Java object see each
		/// other's changes.
		/// </summary>
		public string getJMSMessageID() {
			string __cmjResult = getJMSMessageIDFld_0.CallString(this);
			return __cmjResult;
		}
		public void setJMSMessageID(string id) {
			setJMSMessageIDFld_1.CallVoid(this, id);
		}
		/// <summary>
		/// The timestamp passes through as a raw long with no conversion to DateTime, so any unit
		/// handling is left to the caller.
		/// </summary>
		public long getJMSTimestamp() {
			long __cmjResult = getJMSTimestampFld_2.CallLong(this);
			return __cmjResult;
		}
		public void setJMSTimestamp(long timestamp) {
			setJMSTimestampFld_3.CallVoid(this, timestamp);
		}
		public global::Codemesh.JuggerNET.byteArray getJMSCorrelationIDAsBytes() {
			// When the descriptor reports a leaf type, the raw reference is taken as an IntPtr and
			// widened to long here; otherwise the typed CallObject path below builds the proxy.
			if (getJMSCorrelationIDAsBytesFld_4.IsLeafType) {
				long _cmjObj0 = (long)(global::System.IntPtr)getJMSCorrelationIDAsBytesFld_4.CallObject(this);
				// A zero handle is a Java null reference; null is returned here instead of a
				// wrapper over nothing.
				if (_cmjObj0 == 0)
					return null;
			 	return new Codemesh.JuggerNET.byteArray(new Codemesh.JuggerNET.JNIHandle(_cmjObj0));
			}
			// General path: the bridge is told the expected .NET type so that the returned object
			// can be cast to byteArray.
			object __cmjResult = getJMSCorrelationIDAsBytesFld_4.CallObject(this, typeof(global::Codemesh.JuggerNET.byteArray), false);
			return (global::Codemesh.JuggerNET.byteArray)__cmjResult;
		}
		/// <summary>
		/// Takes the bridge's byteArray wrapper, matching the "([B)V" signature, rather than a .NET
		/// byte[].
		/// </summary>
		public void setJMSCorrelationIDAsBytes(global::Codemesh.JuggerNET.byteArray correlationID) {
			setJMSCorrelationIDAsBytesFld_5.CallVoid(this, correlationID);
		}
		public void setJMSCorrelationID(string correlationID) {
			setJMSCorrelationIDFld_6.CallVoid(this, correlationID);
		}
		public string getJMSCorrelationID() {
			string __cmjResult = getJMSCorrelationIDFld_7.CallString(this);
			return __cmjResult;
		}
		public global::javax.jms.Destination getJMSReplyTo() {
			object __cmjResult = getJMSReplyToFld_8.CallObject(this, typeof(global::javax.jms.Destination), false);
			return (global::javax.jms.Destination)__cmjResult;
		}
		public void setJMSReplyTo(global::javax.jms.Destination replyTo) {
			// The declared parameter type travels with the value so the bridge marshals it as the
			// Destination interface that "(Ljavax/jms/Destination;)V" expects.
			setJMSReplyToFld_9.CallVoid(this, replyTo, typeof(global::javax.jms.Destination));
		}
		public global::javax.jms.Destination getJMSDestination() {
			object __cmjResult = getJMSDestinationFld_10.CallObject(this, typeof(global::javax.jms.Destination), false);
			return (global::javax.jms.Destination)__cmjResult;
		}
		public void setJMSDestination(global::javax.jms.Destination destination) {
			setJMSDestinationFld_11.CallVoid(this, destination, typeof(global::javax.jms.Destination));
		}
		/// <summary>
		/// Delivery mode comes back as a plain int with no enum over it; compare it with
		/// DEFAULT_DELIVERY_MODE when needed.
		/// </summary>
		public int getJMSDeliveryMode() {
			int __cmjResult = getJMSDeliveryModeFld_12.CallInt(this);
			return __cmjResult;
		}
		public void setJMSDeliveryMode(int deliveryMode) {
			setJMSDeliveryModeFld_13.CallVoid(this, deliveryMode);
		}
		public bool getJMSRedelivered() {
			bool __cmjResult = getJMSRedeliveredFld_14.CallBool(this);
			return __cmjResult;
		}
		public void setJMSRedelivered(bool redelivered) {
			setJMSRedeliveredFld_15.CallVoid(this, redelivered);
		}
		public string getJMSType() {
			string __cmjResult = getJMSTypeFld_16.CallString(this);
			return __cmjResult;
		}
		public void setJMSType(string type) {
			setJMSTypeFld_17.CallVoid(this, type);
		}
		/// <summary>
		/// Expiration passes through as the raw long, unconverted.
		/// </summary>
		public long getJMSExpiration() {
			long __cmjResult = getJMSExpirationFld_18.CallLong(this);
			return __cmjResult;
		}
		public void setJMSExpiration(long expiration) {
			setJMSExpirationFld_19.CallVoid(this, expiration);
		}
		public int getJMSPriority() {
			int __cmjResult = getJMSPriorityFld_20.CallInt(this);
			return __cmjResult;
		}
		public void setJMSPriority(int priority) {
			setJMSPriorityFld_21.CallVoid(this, priority);
		}
		/// <summary>
		/// This call and the property calls below act on the Java message's properties; nothing is
		/// held on the .NET side.
		/// </summary>
		public void clearProperties() {
			clearPropertiesFld_22.CallVoid(this);
		}
		/// <summary>
		/// Single-argument calls use a jvalue buffer sized to the argument count, here 1. Add
		/// fills that buffer in place and returns the same arguments object, so its result is not needed. The
		/// call sits inside the using block, so the arguments are disposed only after CallBool has
		/// returned and the result has been copied out.
		/// </summary>
		public bool propertyExists(string name) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[1];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			bool __cmjResult = propertyExistsFld_23.CallBool(this, __cmjMargs0);
			return __cmjResult;
			}
		}
		/// <summary>
		/// Same one-slot pattern as propertyExists; what a missing or differently typed property
		/// yields is decided by the Java side.
		/// </summary>
		public bool getBooleanProperty(string name) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[1];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			bool __cmjResult = getBooleanPropertyFld_24.CallBool(this, __cmjMargs0);
			return __cmjResult;
			}
		}
		/// <summary>
		/// The Java signature returns a signed "B" byte, but the result is typed as the unsigned
		/// .NET byte.
		/// </summary>
		public byte getByteProperty(string name) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[1];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			byte __cmjResult = getBytePropertyFld_25.CallByte(this, __cmjMargs0);
			return __cmjResult;
			}
		}
		public short getShortProperty(string name) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[1];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			short __cmjResult = getShortPropertyFld_26.CallShort(this, __cmjMargs0);
			return __cmjResult;
			}
		}
		/// <summary>
		/// The Java int result is returned as is, with no range or presence check on the .NET side.
		/// </summary>
		public int getIntProperty(string name) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[1];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			int __cmjResult = getIntPropertyFld_27.CallInt(this, __cmjMargs0);
			return __cmjResult;
			}
		}
		public long getLongProperty(string name) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[1];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			long __cmjResult = getLongPropertyFld_28.CallLong(this, __cmjMargs0);
			return __cmjResult;
			}
		}
		public float getFloatProperty(string name) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[1];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			float __cmjResult = getFloatPropertyFld_29.CallFloat(this, __cmjMargs0);
			return __cmjResult;
			}
		}
		public double getDoubleProperty(string name) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[1];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			double __cmjResult = getDoublePropertyFld_30.CallDouble(this, __cmjMargs0);
			return __cmjResult;
			}
		}
		/// <summary>
		/// The result is converted to a .NET string by CallString.
		/// </summary>
		public string getStringProperty(string name) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[1];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			string __cmjResult = getStringPropertyFld_31.CallString(this, __cmjMargs0);
			return __cmjResult;
			}
		}
		/// <summary>
		/// The result is requested as plain object, so the caller gets whatever value or proxy the
		/// bridge produces and must test its type.
		/// </summary>
		public object getObjectProperty(string name) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[1];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			object __cmjResult = getObjectPropertyFld_32.CallObject(this, typeof(object), false, __cmjMargs0);
			return (object)__cmjResult;
			}
		}
		/// <summary>
		/// Takes no arguments, so no argument buffer is built; the Java Enumeration comes back as a
		/// proxy.
		/// </summary>
		public global::java.util.Enumeration getPropertyNames() {
			object __cmjResult = getPropertyNamesFld_33.CallObject(this, typeof(global::java.util.Enumeration), false);
			return (global::java.util.Enumeration)__cmjResult;
		}
		/// <summary>
		/// Two-argument setters fill a two-slot buffer in the order of the Java signature, with
		/// name first and value second. Swapping the Add calls would put the arguments in the wrong
		/// slots.
		/// </summary>
		public void setBooleanProperty(string name, bool value) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[2];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			__cmjMargs0.Add(value);
			setBooleanPropertyFld_34.CallVoid(this, __cmjMargs0);
			}
		}
		/// <summary>
		/// The unsigned .NET byte is sent for the Java signed "B" parameter.
		/// </summary>
		public void setByteProperty(string name, byte value) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[2];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			__cmjMargs0.Add(value);
			setBytePropertyFld_35.CallVoid(this, __cmjMargs0);
			}
		}
		public void setShortProperty(string name, short value) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[2];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			__cmjMargs0.Add(value);
			setShortPropertyFld_36.CallVoid(this, __cmjMargs0);
			}
		}
		public void setIntProperty(string name, int value) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[2];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			__cmjMargs0.Add(value);
			setIntPropertyFld_37.CallVoid(this, __cmjMargs0);
			}
		}
		public void setLongProperty(string name, long value) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[2];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			__cmjMargs0.Add(value);
			setLongPropertyFld_38.CallVoid(this, __cmjMargs0);
			}
		}
		public void setFloatProperty(string name, float value) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[2];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			__cmjMargs0.Add(value);
			setFloatPropertyFld_39.CallVoid(this, __cmjMargs0);
			}
		}
		public void setDoubleProperty(string name, double value) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[2];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			__cmjMargs0.Add(value);
			setDoublePropertyFld_40.CallVoid(this, __cmjMargs0);
			}
		}
		public void setStringProperty(string name, string value) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[2];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			__cmjMargs0.Add(value);
			setStringPropertyFld_41.CallVoid(this, __cmjMargs0);
			}
		}
		/// <summary>
		/// The value is added as an object, so its Java form depends entirely on the bridge's
		/// marshalling of its runtime type.
		/// </summary>
		public void setObjectProperty(string name, object value) {
			global::Codemesh.JuggerNET.jvalue[] __cmjArgs0 = new Codemesh.JuggerNET.jvalue[2];
			using (Codemesh.JuggerNET.JavaMethodArguments __cmjMargs0 = new Codemesh.JuggerNET.JavaMethodArguments(__cmjArgs0))
			{
			__cmjMargs0.Add(name);
			__cmjMargs0.Add(value);
			setObjectPropertyFld_42.CallVoid(this, __cmjMargs0);
			}
		}
		/// <summary>
		/// acknowledge and clearBody take no arguments and act on the Java message directly.
		/// </summary>
		public void acknowledge() {
			acknowledgeFld_43.CallVoid(this);
		}
		public void clearBody() {
			clearBodyFld_44.CallVoid(this);
		}
	} // MessageImpl
} // package javax.jms

namespace java.lang.reflect {
using global::System.Runtime.InteropServices;
using System;
	/// <summary>
	/// Ties this class to the Java type "[Ljava/lang/reflect/AccessibleObject;", a one-dimensional
	/// array of AccessibleObject.
	/// </summary>
	[Codemesh.JuggerNET.JuggerNETProxyType(JavaName = "[Ljava/lang/reflect/AccessibleObject;", IsLeafType = true, CodegenVersion = "3.3.13.2612")]
	[Guid("ac3d08c6-4e4b-4734-9a52-ff2784a96fba")]
	[ClassInterface(ClassInterfaceType.AutoDual)]
	public sealed class AccessibleObjectArray: Codemesh.JuggerNET.JuggerNETProxyArray, Cloneable, java.io.Serializable{
		/// <summary>
		/// Creates a new Java array of size elements through the cached array constructor and
		/// element class; the static constructor has set both before any instance is made.
		/// </summary>
		public AccessibleObjectArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size) {}
		/// <summary>
		/// Wraps an existing Java array reference without copying its elements.
		/// </summary>
		public AccessibleObjectArray(Codemesh.JuggerNET.JNIHandle jobject) : base (jobject) {}
		/// <summary>
		/// Copies a .NET array into a new Java array of equal length, one element at a time. For a
		/// 3-element input it creates a 3-slot Java array and calls SetElement for indices 0, 1 and
		/// 2. A null arr throws NullReferenceException at arr.Length.
		/// </summary>
		public static implicit operator AccessibleObjectArray(AccessibleObject[] arr) {
			AccessibleObjectArray jarr = new AccessibleObjectArray(arr.Length);
			for (int i = 0; i < arr.Length; ++i)
				jarr.SetElement(i, arr[i]);
			return jarr;
		}
		/// <summary>
		/// Checked conversion from any bridge array: returns a new wrapper over a duplicated handle
		/// only when the registered array class accepts the proxy, else null.
		/// </summary>
		public static AccessibleObjectArray From(Codemesh.JuggerNET.JuggerNETProxyArray proxy) {
			if (_cmj_theClass.IsTypeOf(proxy))
				return new AccessibleObjectArray(new Codemesh.JuggerNET.JNIHandle(proxy.JObjectDuplicate));
			else
				return null;
		}
		private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
		private static Codemesh.JuggerNET.JavaClass _cmj_theElementClass;
		/// <summary>
		/// The array class is registered before the "&lt;arrinit&gt;" constructor descriptor is
		/// built against it; the element class is registered separately for the size constructor.
		/// </summary>
		static AccessibleObjectArray() {
			_cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("[Ljava/lang/reflect/AccessibleObject;", typeof(AccessibleObjectArray));
			_cmj_theCtor = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(AccessibleObjectArray), "<arrinit>", "L", false);
			_cmj_theElementClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/lang/reflect/AccessibleObject", typeof (global::java.lang.reflect.AccessibleObject));
		}
		/// <summary>
		/// Always one dimension, matching the single "[" in the Java type name.
		/// </summary>
		public override int Rank {
			get { return 1; }
		}
		/// <summary>
		/// Used by the indexer getter to tell GetElement which proxy type to build.
		/// </summary>
		public override global::System.Type ElementType {
			get { return typeof (global::java.lang.reflect.AccessibleObject); }
		}
		/// <summary>
		/// Each read or write of an element is a round trip to the Java array; nothing is cached.
		/// </summary>
		public global::java.lang.reflect.AccessibleObject this [int index] {
			get { return (global::java.lang.reflect.AccessibleObject) GetElement (ElementType, index); }
			set {
				SetElement (index, value);
				// These calls keep this wrapper and the value reachable until SetElement has
				// returned, so neither can be collected, nor have a finalizer run, while the Java
				// call still uses their references.
				GC.KeepAlive (this);
				GC.KeepAlive (value);
			}
		}
		/// <summary>
		/// Array constructor descriptor, assigned in the static constructor and passed to the base
		/// class by the size constructor.
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod _cmj_theCtor;
	}
} // package java.lang.reflect

#pragma warning restore 109
