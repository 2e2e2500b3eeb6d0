/*
 * Exposes a Java stream message object to .NET code, with every public method forwarding to one
 * Java method on the wrapped object. The static constructor registers the Java class once and
 * builds one JavaMethod descriptor per Java method. Those descriptors sit in static fields shared
 * by all instances, so each instance method only supplies `this` and its arguments. Arguments are
 * either passed straight to a Call overload or packed into a jvalue array inside a
 * JavaMethodArguments that is disposed after the call. The class declares no instance fields, so
 * read position, header values and properties all live in the Java object, and the result of each
 * call depends on calls made before it.
 */
using System;
using Codemesh.JuggerNET;

namespace javax.jms
{
	[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
	public class StreamMessageImpl : Codemesh.JuggerNET.JuggerNETProxyObject, StreamMessage, Message
	{
		/// <summary>
		/// Builds a proxy over a handle the caller already holds. No type check is done here, so
		/// the handle must refer to a Java object of the registered stream message class, or later
		/// calls will not find matching methods.
		/// </summary>
		public StreamMessageImpl(Codemesh.JuggerNET.JNIHandle jobj) : base(jobj) { }
		/// <summary>
		/// Converts another proxy into this type, and returns null when the wrapped Java object is
		/// not of the registered class. Because of the explicit cast, an argument that is not a
		/// JavaProxy throws InvalidCastException instead of producing null.
		/// </summary>
		public static StreamMessageImpl From(object proxy)
		{
			// The type test asks the registered Java class, not the .NET type, so a proxy of an
			// unrelated .NET wrapper type still passes when its Java object is a stream message.
			if(StreamMessageImpl._cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy)proxy))
				return new StreamMessageImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy)proxy).JObjectDuplicate));
			return null;
		}

		/// <summary>
		/// Holds the registered Java class that every method descriptor below is bound to. From
		/// also uses it for the runtime type test.
		/// </summary>
		private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
		/// <summary>
		/// Runs once, before the first instance is created or a static member is used. The method
		/// fields are only assigned here, so every public method depends on this having run.
		/// </summary>
		static StreamMessageImpl()
		{
			// Registration must come first because each descriptor below receives _cmj_theClass.
			// If this line moved after them, they would be built with a null class.
			_cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/StreamMessage", typeof(javax.jms.StreamMessage), typeof(javax.jms.StreamMessageImpl), null);
			// Each descriptor pairs a Java method name with its JNI type signature. In "()Z", the
			// empty parentheses mean no parameters and Z means a boolean return; the .NET type
			// given beside it must agree with that return letter.
			readBooleanFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Boolean), "readBoolean", "()Z", false, false);
			readByteFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Byte), "readByte", "()B", false, false);
			readShortFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int16), "readShort", "()S", false, false);
			readCharFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Char), "readChar", "()C", false, false);
			readIntFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int32), "readInt", "()I", false, false);
			readLongFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int64), "readLong", "()J", false, false);
			readFloatFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Single), "readFloat", "()F", false, false);
			readDoubleFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Double), "readDouble", "()D", false, false);
			readStringFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.String), "readString", "()Ljava/lang/String;", false, false);
			// The signature "([B)I" takes a Java byte array and returns an int. That is why
			// readBytes passes a byteArray and returns the int unchanged.
			readBytesFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int32), "readBytes", "([B)I", false, false);
			// Object-returning signatures use the L...; form with slashes in the class name, so
			// "()Ljava/lang/Object;" returns java.lang.Object.
			readObjectFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Object), "readObject", "()Ljava/lang/Object;", false, false);
			writeBooleanFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeBoolean", "(Z)V", false, false);
			writeByteFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeByte", "(B)V", false, false);
			writeShortFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeShort", "(S)V", false, false);
			writeCharFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeChar", "(C)V", false, false);
			writeIntFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeInt", "(I)V", false, false);
			writeLongFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeLong", "(J)V", false, false);
			writeFloatFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeFloat", "(F)V", false, false);
			writeDoubleFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeDouble", "(D)V", false, false);
			writeStringFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeString", "(Ljava/lang/String;)V", false, false);
			writeBytesFld_20 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeBytes", "([B)V", false, false);
			// Same Java name as the descriptor on the previous line but a different signature,
			// "([BII)V" against "([B)V". The signature string is the only thing that tells the two
			// overloads apart, so each must stay with its matching .NET overload.
			writeBytesFld_21 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeBytes", "([BII)V", false, false);
			writeObjectFld_22 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "writeObject", "(Ljava/lang/Object;)V", false, false);
			resetFld_23 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "reset", "()V", false, false);
			getJMSMessageIDFld_24 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.String), "getJMSMessageID", "()Ljava/lang/String;", false, false);
			setJMSMessageIDFld_25 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSMessageID", "(Ljava/lang/String;)V", false, false);
			getJMSTimestampFld_26 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int64), "getJMSTimestamp", "()J", false, false);
			setJMSTimestampFld_27 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSTimestamp", "(J)V", false, false);
			// The return type here is the bridge's byteArray and the signature ends in [B, so
			// getJMSCorrelationIDAsBytes wraps a Java byte array and not a .NET byte[].
			getJMSCorrelationIDAsBytesFld_28 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Codemesh.JuggerNET.byteArray), "getJMSCorrelationIDAsBytes", "()[B", false, false);
			setJMSCorrelationIDAsBytesFld_29 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSCorrelationIDAsBytes", "([B)V", false, false);
			setJMSCorrelationIDFld_30 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSCorrelationID", "(Ljava/lang/String;)V", false, false);
			getJMSCorrelationIDFld_31 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.String), "getJMSCorrelationID", "()Ljava/lang/String;", false, false);
			// Destination results are declared with the .NET interface type, and the getters cast
			// the returned object to that interface.
			getJMSReplyToFld_32 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Destination), "getJMSReplyTo", "()Ljavax/jms/Destination;", false, false);
			setJMSReplyToFld_33 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSReplyTo", "(Ljavax/jms/Destination;)V", false, false);
			getJMSDestinationFld_34 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Destination), "getJMSDestination", "()Ljavax/jms/Destination;", false, false);
			setJMSDestinationFld_35 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSDestination", "(Ljavax/jms/Destination;)V", false, false);
			getJMSDeliveryModeFld_36 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int32), "getJMSDeliveryMode", "()I", false, false);
			setJMSDeliveryModeFld_37 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSDeliveryMode", "(I)V", false, false);
			getJMSRedeliveredFld_38 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Boolean), "getJMSRedelivered", "()Z", false, false);
			setJMSRedeliveredFld_39 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSRedelivered", "(Z)V", false, false);
			getJMSTypeFld_40 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.String), "getJMSType", "()Ljava/lang/String;", false, false);
			setJMSTypeFld_41 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSType", "(Ljava/lang/String;)V", false, false);
			getJMSExpirationFld_42 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int64), "getJMSExpiration", "()J", false, false);
			setJMSExpirationFld_43 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSExpiration", "(J)V", false, false);
			getJMSPriorityFld_44 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int32), "getJMSPriority", "()I", false, false);
			setJMSPriorityFld_45 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSPriority", "(I)V", false, false);
			clearPropertiesFld_46 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "clearProperties", "()V", false, false);
			propertyExistsFld_47 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Boolean), "propertyExists", "(Ljava/lang/String;)Z", false, false);
			getBooleanPropertyFld_48 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Boolean), "getBooleanProperty", "(Ljava/lang/String;)Z", false, false);
			getBytePropertyFld_49 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Byte), "getByteProperty", "(Ljava/lang/String;)B", false, false);
			getShortPropertyFld_50 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int16), "getShortProperty", "(Ljava/lang/String;)S", false, false);
			getIntPropertyFld_51 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int32), "getIntProperty", "(Ljava/lang/String;)I", false, false);
			getLongPropertyFld_52 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int64), "getLongProperty", "(Ljava/lang/String;)J", false, false);
			getFloatPropertyFld_53 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Single), "getFloatProperty", "(Ljava/lang/String;)F", false, false);
			getDoublePropertyFld_54 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Double), "getDoubleProperty", "(Ljava/lang/String;)D", false, false);
			getStringPropertyFld_55 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.String), "getStringProperty", "(Ljava/lang/String;)Ljava/lang/String;", false, false);
			getObjectPropertyFld_56 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Object), "getObjectProperty", "(Ljava/lang/String;)Ljava/lang/Object;", false, false);
			// The property-name enumeration comes back as a bridge Enumeration type, matching the
			// "()Ljava/util/Enumeration;" signature.
			getPropertyNamesFld_57 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.util.Enumeration), "getPropertyNames", "()Ljava/util/Enumeration;", false, false);
			// Property setters take the name first and the value second, as in
			// "(Ljava/lang/String;Z)V". The setter methods below add their arguments in that same
			// order.
			setBooleanPropertyFld_58 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setBooleanProperty", "(Ljava/lang/String;Z)V", false, false);
			setBytePropertyFld_59 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setByteProperty", "(Ljava/lang/String;B)V", false, false);
			setShortPropertyFld_60 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setShortProperty", "(Ljava/lang/String;S)V", false, false);
			setIntPropertyFld_61 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setIntProperty", "(Ljava/lang/String;I)V", false, false);
			setLongPropertyFld_62 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setLongProperty", "(Ljava/lang/String;J)V", false, false);
			setFloatPropertyFld_63 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setFloatProperty", "(Ljava/lang/String;F)V", false, false);
			setDoublePropertyFld_64 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setDoubleProperty", "(Ljava/lang/String;D)V", false, false);
			setStringPropertyFld_65 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setStringProperty", "(Ljava/lang/String;Ljava/lang/String;)V", false, false);
			setObjectPropertyFld_66 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setObjectProperty", "(Ljava/lang/String;Ljava/lang/Object;)V", false, false);
			acknowledgeFld_67 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "acknowledge", "()V", false, false);
			clearBodyFld_68 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "clearBody", "()V", false, false);
		}

		/// <summary>
		/// The numeric suffixes follow the order of assignment in the static constructor. Each
		/// field holds exactly one Java method and is read-only in practice, because only the
		/// static constructor writes it.
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod readBooleanFld_0;
		private static Codemesh.JuggerNET.JavaMethod readByteFld_1;
		private static Codemesh.JuggerNET.JavaMethod readShortFld_2;
		private static Codemesh.JuggerNET.JavaMethod readCharFld_3;
		private static Codemesh.JuggerNET.JavaMethod readIntFld_4;
		private static Codemesh.JuggerNET.JavaMethod readLongFld_5;
		private static Codemesh.JuggerNET.JavaMethod readFloatFld_6;
		private static Codemesh.JuggerNET.JavaMethod readDoubleFld_7;
		private static Codemesh.JuggerNET.JavaMethod readStringFld_8;
		private static Codemesh.JuggerNET.JavaMethod readBytesFld_9;
		private static Codemesh.JuggerNET.JavaMethod readObjectFld_10;
		private static Codemesh.JuggerNET.JavaMethod writeBooleanFld_11;
		private static Codemesh.JuggerNET.JavaMethod writeByteFld_12;
		private static Codemesh.JuggerNET.JavaMethod writeShortFld_13;
		private static Codemesh.JuggerNET.JavaMethod writeCharFld_14;
		private static Codemesh.JuggerNET.JavaMethod writeIntFld_15;
		private static Codemesh.JuggerNET.JavaMethod writeLongFld_16;
		private static Codemesh.JuggerNET.JavaMethod writeFloatFld_17;
		private static Codemesh.JuggerNET.JavaMethod writeDoubleFld_18;
		private static Codemesh.JuggerNET.JavaMethod writeStringFld_19;
		/// <summary>
		/// This field and the next both target the Java method writeBytes; the two-argument form
		/// and the three-argument form are dispatched through different descriptors.
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod writeBytesFld_20;
		private static Codemesh.JuggerNET.JavaMethod writeBytesFld_21;
		private static Codemesh.JuggerNET.JavaMethod writeObjectFld_22;
		private static Codemesh.JuggerNET.JavaMethod resetFld_23;
		private static Codemesh.JuggerNET.JavaMethod getJMSMessageIDFld_24;
		private static Codemesh.JuggerNET.JavaMethod setJMSMessageIDFld_25;
		private static Codemesh.JuggerNET.JavaMethod getJMSTimestampFld_26;
		private static Codemesh.JuggerNET.JavaMethod setJMSTimestampFld_27;
		private static Codemesh.JuggerNET.JavaMethod getJMSCorrelationIDAsBytesFld_28;
		private static Codemesh.JuggerNET.JavaMethod setJMSCorrelationIDAsBytesFld_29;
		private static Codemesh.JuggerNET.JavaMethod setJMSCorrelationIDFld_30;
		private static Codemesh.JuggerNET.JavaMethod getJMSCorrelationIDFld_31;
		private static Codemesh.JuggerNET.JavaMethod getJMSReplyToFld_32;
		private static Codemesh.JuggerNET.JavaMethod setJMSReplyToFld_33;
		private static Codemesh.JuggerNET.JavaMethod getJMSDestinationFld_34;
		private static Codemesh.JuggerNET.JavaMethod setJMSDestinationFld_35;
		private static Codemesh.JuggerNET.JavaMethod getJMSDeliveryModeFld_36;
		private static Codemesh.JuggerNET.JavaMethod setJMSDeliveryModeFld_37;
		private static Codemesh.JuggerNET.JavaMethod getJMSRedeliveredFld_38;
		private static Codemesh.JuggerNET.JavaMethod setJMSRedeliveredFld_39;
		private static Codemesh.JuggerNET.JavaMethod getJMSTypeFld_40;
		private static Codemesh.JuggerNET.JavaMethod setJMSTypeFld_41;
		private static Codemesh.JuggerNET.JavaMethod getJMSExpirationFld_42;
		private static Codemesh.JuggerNET.JavaMethod setJMSExpirationFld_43;
		private static Codemesh.JuggerNET.JavaMethod getJMSPriorityFld_44;
		private static Codemesh.JuggerNET.JavaMethod setJMSPriorityFld_45;
		private static Codemesh.JuggerNET.JavaMethod clearPropertiesFld_46;
		private static Codemesh.JuggerNET.JavaMethod propertyExistsFld_47;
		private static Codemesh.JuggerNET.JavaMethod getBooleanPropertyFld_48;
		private static Codemesh.JuggerNET.JavaMethod getBytePropertyFld_49;
		private static Codemesh.JuggerNET.JavaMethod getShortPropertyFld_50;
		private static Codemesh.JuggerNET.JavaMethod getIntPropertyFld_51;
		private static Codemesh.JuggerNET.JavaMethod getLongPropertyFld_52;
		private static Codemesh.JuggerNET.JavaMethod getFloatPropertyFld_53;
		private static Codemesh.JuggerNET.JavaMethod getDoublePropertyFld_54;
		private static Codemesh.JuggerNET.JavaMethod getStringPropertyFld_55;
		private static Codemesh.JuggerNET.JavaMethod getObjectPropertyFld_56;
		private static Codemesh.JuggerNET.JavaMethod getPropertyNamesFld_57;
		private static Codemesh.JuggerNET.JavaMethod setBooleanPropertyFld_58;
		private static Codemesh.JuggerNET.JavaMethod setBytePropertyFld_59;
		private static Codemesh.JuggerNET.JavaMethod setShortPropertyFld_60;
		private static Codemesh.JuggerNET.JavaMethod setIntPropertyFld_61;
		private static Codemesh.JuggerNET.JavaMethod setLongPropertyFld_62;
		private static Codemesh.JuggerNET.JavaMethod setFloatPropertyFld_63;
		private static Codemesh.JuggerNET.JavaMethod setDoublePropertyFld_64;
		private static Codemesh.JuggerNET.JavaMethod setStringPropertyFld_65;
		private static Codemesh.JuggerNET.JavaMethod setObjectPropertyFld_66;
		private static Codemesh.JuggerNET.JavaMethod acknowledgeFld_67;
		private static Codemesh.JuggerNET.JavaMethod clearBodyFld_68;

		/// <summary>
		/// Each read call consumes the next value from the Java object's stream, so calling
		/// readBoolean and then readInt returns two different successive entries, not the same one
		/// twice.
		/// </summary>
		public bool readBoolean()
		{
			return StreamMessageImpl.readBooleanFld_0.CallBool(this);
		}

		public byte readByte()
		{
			return StreamMessageImpl.readByteFld_1.CallByte(this);
		}

		public short readShort()
		{
			return StreamMessageImpl.readShortFld_2.CallShort(this);
		}

		public char readChar()
		{
			return StreamMessageImpl.readCharFld_3.CallChar(this);
		}

		public int readInt()
		{
			return StreamMessageImpl.readIntFld_4.CallInt(this);
		}

		public long readLong()
		{
			return StreamMessageImpl.readLongFld_5.CallLong(this);
		}

		public float readFloat()
		{
			return StreamMessageImpl.readFloatFld_6.CallFloat(this);
		}

		public double readDouble()
		{
			return StreamMessageImpl.readDoubleFld_7.CallDouble(this);
		}

		/// <summary>
		/// The Java string result is returned as a .NET string by the bridge's CallString.
		/// </summary>
		public string readString()
		{
			return StreamMessageImpl.readStringFld_8.CallString(this);
		}

		/// <summary>
		/// Passes the bridge byteArray to Java and returns the int that Java returns, without
		/// changing it. Whatever the Java method writes into the array is visible through the same
		/// byteArray afterwards, because the same handle is passed in.
		/// </summary>
		public int readBytes(Codemesh.JuggerNET.byteArray value)
		{
			// The array has one slot because the Java signature takes one argument. Every packed
			// call in this class sizes its array to the number of Add calls that follow.
			jvalue[] cmj_args = new jvalue[1];
			// The using block disposes the argument wrapper after the call returns or throws, so
			// the wrapper lives only for the duration of this one call.
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(value))
				return StreamMessageImpl.readBytesFld_9.CallInt(this, cmj_jmargs);
		}

		/// <summary>
		/// Returns whatever Java object is next in the stream, converted through CallObject with
		/// System.Object as the target type. Callers must type-test the result themselves.
		/// </summary>
		public object readObject()
		{
			return StreamMessageImpl.readObjectFld_10.CallObject(this, typeof(System.Object), false);
		}

		/// <summary>
		/// Single primitive arguments skip the jvalue array and go straight to a CallVoid overload,
		/// unlike the property methods, which pack even one argument.
		/// </summary>
		public void writeBoolean(bool value)
		{
			StreamMessageImpl.writeBooleanFld_11.CallVoid(this, value);
		}

		public void writeByte(byte value)
		{
			StreamMessageImpl.writeByteFld_12.CallVoid(this, value);
		}

		public void writeShort(short value)
		{
			StreamMessageImpl.writeShortFld_13.CallVoid(this, value);
		}

		public void writeChar(char value)
		{
			StreamMessageImpl.writeCharFld_14.CallVoid(this, value);
		}

		public void writeInt(int value)
		{
			StreamMessageImpl.writeIntFld_15.CallVoid(this, value);
		}

		public void writeLong(long value)
		{
			StreamMessageImpl.writeLongFld_16.CallVoid(this, value);
		}

		public void writeFloat(float value)
		{
			StreamMessageImpl.writeFloatFld_17.CallVoid(this, value);
		}

		public void writeDouble(double value)
		{
			StreamMessageImpl.writeDoubleFld_18.CallVoid(this, value);
		}

		/// <summary>
		/// A null string is handed to CallVoid as it stands, and this method makes no check of its
		/// own.
		/// </summary>
		public void writeString(string value)
		{
			StreamMessageImpl.writeStringFld_19.CallVoid(this, value);
		}

		/// <summary>
		/// Writes the whole bridge byte array through the one-argument Java overload.
		/// </summary>
		public void writeBytes(Codemesh.JuggerNET.byteArray value)
		{
			StreamMessageImpl.writeBytesFld_20.CallVoid(this, value);
		}

		/// <summary>
		/// Writes part of the array through the three-argument Java overload. The offset and length
		/// are not checked here, so any range error surfaces from the Java call.
		/// </summary>
		public void writeBytes(Codemesh.JuggerNET.byteArray value, int offset, int length)
		{
			// Three slots, one each for the array, the offset and the length.
			jvalue[] cmj_args = new jvalue[3];
			// The Add order must follow the signature "([BII)V": array, then offset, then length.
			// Swapping offset and length would still compile, because both are int, yet it would
			// pass the wrong values.
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(value).Add(offset).Add(length))
				StreamMessageImpl.writeBytesFld_21.CallVoid(this, cmj_jmargs);
		}

		/// <summary>
		/// The argument is passed as a plain object, so the bridge's CallVoid overload decides how
		/// the .NET value becomes a Java argument.
		/// </summary>
		public void writeObject(object value)
		{
			StreamMessageImpl.writeObjectFld_22.CallVoid(this, value);
		}

		/// <summary>
		/// Calls the Java reset with no arguments. Any effect on read position or mode happens
		/// entirely in the Java object, because this proxy keeps none of its own.
		/// </summary>
		public void reset()
		{
			StreamMessageImpl.resetFld_23.CallVoid(this);
		}

		/// <summary>
		/// The header getters and setters from here on each map one to one onto a Java method of
		/// the same name.
		/// </summary>
		public string getJMSMessageID()
		{
			return StreamMessageImpl.getJMSMessageIDFld_24.CallString(this);
		}

		public void setJMSMessageID(string id)
		{
			StreamMessageImpl.setJMSMessageIDFld_25.CallVoid(this, id);
		}

		public long getJMSTimestamp()
		{
			return StreamMessageImpl.getJMSTimestampFld_26.CallLong(this);
		}

		public void setJMSTimestamp(long timestamp)
		{
			StreamMessageImpl.setJMSTimestampFld_27.CallVoid(this, timestamp);
		}

		/// <summary>
		/// Returns null when the Java method returns a null array; otherwise it returns a byteArray
		/// proxy around the returned Java array.
		/// </summary>
		public Codemesh.JuggerNET.byteArray getJMSCorrelationIDAsBytes()
		{
			// The branch depends on a flag of the method descriptor, not of this instance, so
			// every call takes the same path.
			if(StreamMessageImpl.getJMSCorrelationIDAsBytesFld_28.IsLeafType)
			{
				// On this path CallObject returns a raw reference, which is converted through
				// IntPtr to a 64-bit integer so it can be compared with zero and then wrapped.
				long ptr_cmj_base = (System.Int64)(System.IntPtr)StreamMessageImpl.getJMSCorrelationIDAsBytesFld_28.CallObject(this);
				// A zero reference is turned into null rather than a byteArray over a zero handle.
				// For example, a raw value of 0 returns null, while any nonzero value gets a new
				// JNIHandle and byteArray.
				if(0 == ptr_cmj_base)
					return null;
				else
					return new Codemesh.JuggerNET.byteArray(new JNIHandle(ptr_cmj_base));
			}
			else
			{
				// On the other path the bridge builds the typed result itself, and the cast only
				// restores the static type.
				return (Codemesh.JuggerNET.byteArray)StreamMessageImpl.getJMSCorrelationIDAsBytesFld_28.CallObject(this, typeof(Codemesh.JuggerNET.byteArray), false);
			}
		}

		/// <summary>
		/// Passes the byteArray straight through; a null argument is not checked here.
		/// </summary>
		public void setJMSCorrelationIDAsBytes(Codemesh.JuggerNET.byteArray correlationID)
		{
			StreamMessageImpl.setJMSCorrelationIDAsBytesFld_29.CallVoid(this, correlationID);
		}

		public void setJMSCorrelationID(string correlationID)
		{
			StreamMessageImpl.setJMSCorrelationIDFld_30.CallVoid(this, correlationID);
		}

		public string getJMSCorrelationID()
		{
			return StreamMessageImpl.getJMSCorrelationIDFld_31.CallString(this);
		}

		/// <summary>
		/// CallObject converts the Java Destination into a .NET object of the requested interface
		/// type, and the cast gives it that static type.
		/// </summary>
		public javax.jms.Destination getJMSReplyTo()
		{
			return (javax.jms.Destination)StreamMessageImpl.getJMSReplyToFld_32.CallObject(this, typeof(javax.jms.Destination), false);
		}

		public void setJMSReplyTo(javax.jms.Destination replyTo)
		{
			// Unlike the primitive setters, this call passes the declared parameter type together
			// with the value. The interface type therefore reaches the bridge even when replyTo is
			// null and carries no runtime type.
			StreamMessageImpl.setJMSReplyToFld_33.CallVoid(this, replyTo, typeof(javax.jms.Destination));
		}

		public javax.jms.Destination getJMSDestination()
		{
			return (javax.jms.Destination)StreamMessageImpl.getJMSDestinationFld_34.CallObject(this, typeof(javax.jms.Destination), false);
		}

		/// <summary>
		/// Follows the same pattern as setJMSReplyTo, passing the Destination interface type with
		/// the argument.
		/// </summary>
		public void setJMSDestination(javax.jms.Destination destination)
		{
			StreamMessageImpl.setJMSDestinationFld_35.CallVoid(this, destination, typeof(javax.jms.Destination));
		}

		/// <summary>
		/// The delivery mode is an int taken from Java without mapping, so the numbers mean
		/// whatever the Java side defines.
		/// </summary>
		public int getJMSDeliveryMode()
		{
			return StreamMessageImpl.getJMSDeliveryModeFld_36.CallInt(this);
		}

		public void setJMSDeliveryMode(int deliveryMode)
		{
			StreamMessageImpl.setJMSDeliveryModeFld_37.CallVoid(this, deliveryMode);
		}

		public bool getJMSRedelivered()
		{
			return StreamMessageImpl.getJMSRedeliveredFld_38.CallBool(this);
		}

		public void setJMSRedelivered(bool redelivered)
		{
			StreamMessageImpl.setJMSRedeliveredFld_39.CallVoid(this, redelivered);
		}

		public string getJMSType()
		{
			return StreamMessageImpl.getJMSTypeFld_40.CallString(this);
		}

		public void setJMSType(string type)
		{
			StreamMessageImpl.setJMSTypeFld_41.CallVoid(this, type);
		}

		public long getJMSExpiration()
		{
			return StreamMessageImpl.getJMSExpirationFld_42.CallLong(this);
		}

		public void setJMSExpiration(long expiration)
		{
			StreamMessageImpl.setJMSExpirationFld_43.CallVoid(this, expiration);
		}

		/// <summary>
		/// The priority comes back as a raw int, with no range check on either the get or the set
		/// side.
		/// </summary>
		public int getJMSPriority()
		{
			return StreamMessageImpl.getJMSPriorityFld_44.CallInt(this);
		}

		public void setJMSPriority(int priority)
		{
			StreamMessageImpl.setJMSPriorityFld_45.CallVoid(this, priority);
		}

		/// <summary>
		/// Clears properties only. Body content is cleared separately by clearBody.
		/// </summary>
		public void clearProperties()
		{
			StreamMessageImpl.clearPropertiesFld_46.CallVoid(this);
		}

		/// <summary>
		/// Every property lookup packs the name into a one-slot array, even though the stream reads
		/// and writes pass single values directly.
		/// </summary>
		public bool propertyExists(string name)
		{
			jvalue[] cmj_args = new jvalue[1];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name))
				return StreamMessageImpl.propertyExistsFld_47.CallBool(this, cmj_jmargs);
		}

		/// <summary>
		/// The typed property getters differ only in their descriptor and in which Call overload
		/// converts the Java result, such as CallBool, CallByte or CallShort.
		/// </summary>
		public bool getBooleanProperty(string name)
		{
			jvalue[] cmj_args = new jvalue[1];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name))
				return StreamMessageImpl.getBooleanPropertyFld_48.CallBool(this, cmj_jmargs);
		}

		public byte getByteProperty(string name)
		{
			jvalue[] cmj_args = new jvalue[1];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name))
				return StreamMessageImpl.getBytePropertyFld_49.CallByte(this, cmj_jmargs);
		}

		public short getShortProperty(string name)
		{
			jvalue[] cmj_args = new jvalue[1];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name))
				return StreamMessageImpl.getShortPropertyFld_50.CallShort(this, cmj_jmargs);
		}

		public int getIntProperty(string name)
		{
			jvalue[] cmj_args = new jvalue[1];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name))
				return StreamMessageImpl.getIntPropertyFld_51.CallInt(this, cmj_jmargs);
		}

		public long getLongProperty(string name)
		{
			jvalue[] cmj_args = new jvalue[1];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name))
				return StreamMessageImpl.getLongPropertyFld_52.CallLong(this, cmj_jmargs);
		}

		public float getFloatProperty(string name)
		{
			jvalue[] cmj_args = new jvalue[1];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name))
				return StreamMessageImpl.getFloatPropertyFld_53.CallFloat(this, cmj_jmargs);
		}

		public double getDoubleProperty(string name)
		{
			jvalue[] cmj_args = new jvalue[1];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name))
				return StreamMessageImpl.getDoublePropertyFld_54.CallDouble(this, cmj_jmargs);
		}

		public string getStringProperty(string name)
		{
			jvalue[] cmj_args = new jvalue[1];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name))
				return StreamMessageImpl.getStringPropertyFld_55.CallString(this, cmj_jmargs);
		}

		/// <summary>
		/// The extra CallObject arguments come before the packed name, which is the order this
		/// overload takes. System.Object is requested, so the result is not narrowed to any
		/// particular type.
		/// </summary>
		public object getObjectProperty(string name)
		{
			jvalue[] cmj_args = new jvalue[1];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name))
				return StreamMessageImpl.getObjectPropertyFld_56.CallObject(this, typeof(System.Object), false, cmj_jmargs);
		}

		/// <summary>
		/// No name argument is needed, so the typed result comes from CallObject and is cast to the
		/// bridge Enumeration type.
		/// </summary>
		public java.util.Enumeration getPropertyNames()
		{
			return (java.util.Enumeration)StreamMessageImpl.getPropertyNamesFld_57.CallObject(this, typeof(java.util.Enumeration), false);
		}

		/// <summary>
		/// The typed property setters all pack two slots, with the name first and the value second,
		/// to match signatures such as "(Ljava/lang/String;Z)V".
		/// </summary>
		public void setBooleanProperty(string name, bool value)
		{
			jvalue[] cmj_args = new jvalue[2];
			// The Add order matters: the name must be added before the value, because the packed
			// slots are read in signature order.
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name).Add(value))
				StreamMessageImpl.setBooleanPropertyFld_58.CallVoid(this, cmj_jmargs);
		}

		public void setByteProperty(string name, byte value)
		{
			jvalue[] cmj_args = new jvalue[2];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name).Add(value))
				StreamMessageImpl.setBytePropertyFld_59.CallVoid(this, cmj_jmargs);
		}

		public void setShortProperty(string name, short value)
		{
			jvalue[] cmj_args = new jvalue[2];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name).Add(value))
				StreamMessageImpl.setShortPropertyFld_60.CallVoid(this, cmj_jmargs);
		}

		public void setIntProperty(string name, int value)
		{
			jvalue[] cmj_args = new jvalue[2];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name).Add(value))
				StreamMessageImpl.setIntPropertyFld_61.CallVoid(this, cmj_jmargs);
		}

		public void setLongProperty(string name, long value)
		{
			jvalue[] cmj_args = new jvalue[2];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name).Add(value))
				StreamMessageImpl.setLongPropertyFld_62.CallVoid(this, cmj_jmargs);
		}

		public void setFloatProperty(string name, float value)
		{
			jvalue[] cmj_args = new jvalue[2];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name).Add(value))
				StreamMessageImpl.setFloatPropertyFld_63.CallVoid(this, cmj_jmargs);
		}

		public void setDoubleProperty(string name, double value)
		{
			jvalue[] cmj_args = new jvalue[2];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name).Add(value))
				StreamMessageImpl.setDoublePropertyFld_64.CallVoid(this, cmj_jmargs);
		}

		/// <summary>
		/// Both arguments are strings here, so swapping the Add calls would compile and silently
		/// exchange the name and the value.
		/// </summary>
		public void setStringProperty(string name, string value)
		{
			jvalue[] cmj_args = new jvalue[2];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name).Add(value))
				StreamMessageImpl.setStringPropertyFld_65.CallVoid(this, cmj_jmargs);
		}

		/// <summary>
		/// Passes the value as a plain object through Add, so any conversion to a Java object
		/// happens inside the argument wrapper.
		/// </summary>
		public void setObjectProperty(string name, object value)
		{
			jvalue[] cmj_args = new jvalue[2];
			using(Codemesh.JuggerNET.JavaMethodArguments cmj_jmargs = new JavaMethodArguments(cmj_args).Add(name).Add(value))
				StreamMessageImpl.setObjectPropertyFld_66.CallVoid(this, cmj_jmargs);
		}

		/// <summary>
		/// Forwards to the Java acknowledge with no arguments. Any effect on other messages happens
		/// inside the Java object, since nothing is tracked here.
		/// </summary>
		public void acknowledge()
		{
			StreamMessageImpl.acknowledgeFld_67.CallVoid(this);
		}

		/// <summary>
		/// Clears the message body on the Java side. Headers and properties are left to their own
		/// setters and to clearProperties.
		/// </summary>
		public void clearBody()
		{
			StreamMessageImpl.clearBodyFld_68.CallVoid(this);
		}
	}
}
