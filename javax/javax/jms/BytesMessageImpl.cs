/*
 * Exposes a Java byte-stream message object to .NET through a proxy that holds a handle to the
 * Java object and forwards every member call across the bridge. The static constructor registers
 * the Java interface once. It then looks up each Java method by name and JNI type descriptor and
 * stores it in a shared static JavaMethod field. Each instance method calls the matching field
 * with itself as the target. Arguments are passed either straight to a CallVoid overload or packed
 * into a fixed-size jvalue array through JavaMethodArguments, and results come back through the
 * typed Call method that matches the Java return type. The proxy keeps no state of its own beyond
 * the handle, so body content, headers and properties all live in the Java object.
 */
using System;
using Codemesh.JuggerNET;
using java.util;

namespace javax.jms
{
    /// <summary>
    /// All instances share the static method handles below. The only per-instance data is the JNI
    /// handle passed to the base class.
    /// </summary>
    [JuggerNETProxyType(IsLeafType = true, CodegenVersion="3.3.13.2612")]
    public class BytesMessageImpl : JuggerNETProxyObject, BytesMessage
    {
        /// <summary>
        /// The Java class registered under javax/jms/BytesMessage. Every JavaMethod below is looked
        /// up against it, and From uses it to test whether another proxy's Java object has this
        /// type.
        /// </summary>
        private static JavaClass _cmj_theClass;
        /// <summary>
        /// One cached handle per Java method, filled once in the static constructor. The numeric
        /// suffix is just a unique index. The two readBytes and the two writeBytes overloads each
        /// need their own field because they differ only in descriptor.
        /// </summary>
        private static JavaMethod getBodyLengthFld_0;
        private static JavaMethod readBooleanFld_1;
        private static JavaMethod readByteFld_2;
        private static JavaMethod readUnsignedByteFld_3;
        private static JavaMethod readShortFld_4;
        private static JavaMethod readUnsignedShortFld_5;
        private static JavaMethod readCharFld_6;
        private static JavaMethod readIntFld_7;
        private static JavaMethod readLongFld_8;
        private static JavaMethod readFloatFld_9;
        private static JavaMethod readDoubleFld_10;
        private static JavaMethod readUTFFld_11;
        private static JavaMethod readBytesFld_12;
        private static JavaMethod readBytesFld_13;
        private static JavaMethod writeBooleanFld_14;
        private static JavaMethod writeByteFld_15;
        private static JavaMethod writeShortFld_16;
        private static JavaMethod writeCharFld_17;
        private static JavaMethod writeIntFld_18;
        private static JavaMethod writeLongFld_19;
        private static JavaMethod writeFloatFld_20;
        private static JavaMethod writeDoubleFld_21;
        private static JavaMethod writeUTFFld_22;
        private static JavaMethod writeBytesFld_23;
        private static JavaMethod writeBytesFld_24;
        private static JavaMethod writeObjectFld_25;
        private static JavaMethod resetFld_26;
        private static JavaMethod getJMSMessageIDFld_27;
        private static JavaMethod setJMSMessageIDFld_28;
        private static JavaMethod getJMSTimestampFld_29;
        private static JavaMethod setJMSTimestampFld_30;
        private static JavaMethod getJMSCorrelationIDAsBytesFld_31;
        private static JavaMethod setJMSCorrelationIDAsBytesFld_32;
        private static JavaMethod setJMSCorrelationIDFld_33;
        private static JavaMethod getJMSCorrelationIDFld_34;
        private static JavaMethod getJMSReplyToFld_35;
        private static JavaMethod setJMSReplyToFld_36;
        private static JavaMethod getJMSDestinationFld_37;
        private static JavaMethod setJMSDestinationFld_38;
        private static JavaMethod getJMSDeliveryModeFld_39;
        private static JavaMethod setJMSDeliveryModeFld_40;
        private static JavaMethod getJMSRedeliveredFld_41;
        private static JavaMethod setJMSRedeliveredFld_42;
        private static JavaMethod getJMSTypeFld_43;
        private static JavaMethod setJMSTypeFld_44;
        private static JavaMethod getJMSExpirationFld_45;
        private static JavaMethod setJMSExpirationFld_46;
        private static JavaMethod getJMSPriorityFld_47;
        private static JavaMethod setJMSPriorityFld_48;
        private static JavaMethod clearPropertiesFld_49;
        private static JavaMethod propertyExistsFld_50;
        private static JavaMethod getBooleanPropertyFld_51;
        private static JavaMethod getBytePropertyFld_52;
        private static JavaMethod getShortPropertyFld_53;
        private static JavaMethod getIntPropertyFld_54;
        private static JavaMethod getLongPropertyFld_55;
        private static JavaMethod getFloatPropertyFld_56;
        private static JavaMethod getDoublePropertyFld_57;
        private static JavaMethod getStringPropertyFld_58;
        private static JavaMethod getObjectPropertyFld_59;
        private static JavaMethod getPropertyNamesFld_60;
        private static JavaMethod setBooleanPropertyFld_61;
        private static JavaMethod setBytePropertyFld_62;
        private static JavaMethod setShortPropertyFld_63;
        private static JavaMethod setIntPropertyFld_64;
        private static JavaMethod setLongPropertyFld_65;
        private static JavaMethod setFloatPropertyFld_66;
        private static JavaMethod setDoublePropertyFld_67;
        private static JavaMethod setStringPropertyFld_68;
        private static JavaMethod setObjectPropertyFld_69;
        private static JavaMethod acknowledgeFld_70;
        private static JavaMethod clearBodyFld_71;

        /// <summary>
        /// Runs once, before the class is first used. Registration must come first because each
        /// JavaMethod constructor takes _cmj_theClass; reversing the order would pass them the
        /// field's default null.
        /// </summary>
        [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1810:InitializeReferenceTypeStaticFieldsInline")]
        static BytesMessageImpl() {
            // Binds the slash-separated Java interface name to the .NET interface BytesMessage and
            // to this proxy type.
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/BytesMessage", typeof(BytesMessage), typeof(BytesMessageImpl), null);
            // Descriptors use JNI notation: parameter types in parentheses, then the return type.
            // So "()J" means no arguments and a Java long result, matched here by typeof(long).
            getBodyLengthFld_0 = new JavaMethod(_cmj_theClass, typeof(long), "getBodyLength", "()J", false, false);
            readBooleanFld_1 = new JavaMethod(_cmj_theClass, typeof(bool), "readBoolean", "()Z", false, false);
            readByteFld_2 = new JavaMethod(_cmj_theClass, typeof(byte), "readByte", "()B", false, false);
            // readUnsignedByte and readUnsignedShort return a Java int ("()I") because their
            // ranges, 0 to 255 and 0 to 65535, do not fit the signed Java byte and short.
            readUnsignedByteFld_3 = new JavaMethod(_cmj_theClass, typeof(int), "readUnsignedByte", "()I", false, false);
            readShortFld_4 = new JavaMethod(_cmj_theClass, typeof(short), "readShort", "()S", false, false);
            readUnsignedShortFld_5 = new JavaMethod(_cmj_theClass, typeof(int), "readUnsignedShort", "()I", false, false);
            readCharFld_6 = new JavaMethod(_cmj_theClass, typeof(char), "readChar", "()C", false, false);
            readIntFld_7 = new JavaMethod(_cmj_theClass, typeof(int), "readInt", "()I", false, false);
            readLongFld_8 = new JavaMethod(_cmj_theClass, typeof(long), "readLong", "()J", false, false);
            readFloatFld_9 = new JavaMethod(_cmj_theClass, typeof(float), "readFloat", "()F", false, false);
            readDoubleFld_10 = new JavaMethod(_cmj_theClass, typeof(double), "readDouble", "()D", false, false);
            readUTFFld_11 = new JavaMethod(_cmj_theClass, typeof(string), "readUTF", "()Ljava/lang/String;", false, false);
            // The two readBytes overloads share a name and are told apart only by descriptor:
            // "([B)I" takes a byte array, and "([BI)I" takes a byte array plus an int length.
            readBytesFld_12 = new JavaMethod(_cmj_theClass, typeof(int), "readBytes", "([B)I", false, false);
            readBytesFld_13 = new JavaMethod(_cmj_theClass, typeof(int), "readBytes", "([BI)I", false, false);
            writeBooleanFld_14 = new JavaMethod(_cmj_theClass, typeof(void), "writeBoolean", "(Z)V", false, false);
            writeByteFld_15 = new JavaMethod(_cmj_theClass, typeof(void), "writeByte", "(B)V", false, false);
            writeShortFld_16 = new JavaMethod(_cmj_theClass, typeof(void), "writeShort", "(S)V", false, false);
            writeCharFld_17 = new JavaMethod(_cmj_theClass, typeof(void), "writeChar", "(C)V", false, false);
            writeIntFld_18 = new JavaMethod(_cmj_theClass, typeof(void), "writeInt", "(I)V", false, false);
            writeLongFld_19 = new JavaMethod(_cmj_theClass, typeof(void), "writeLong", "(J)V", false, false);
            writeFloatFld_20 = new JavaMethod(_cmj_theClass, typeof(void), "writeFloat", "(F)V", false, false);
            writeDoubleFld_21 = new JavaMethod(_cmj_theClass, typeof(void), "writeDouble", "(D)V", false, false);
            writeUTFFld_22 = new JavaMethod(_cmj_theClass, typeof(void), "writeUTF", "(Ljava/lang/String;)V", false, false);
            writeBytesFld_23 = new JavaMethod(_cmj_theClass, typeof(void), "writeBytes", "([B)V", false, false);
            // "([BII)V" is the three-argument writeBytes: array, offset and length, with no return
            // value.
            writeBytesFld_24 = new JavaMethod(_cmj_theClass, typeof(void), "writeBytes", "([BII)V", false, false);
            // writeObject takes java.lang.Object, so its descriptor accepts any Java reference.
            writeObjectFld_25 = new JavaMethod(_cmj_theClass, typeof(void), "writeObject", "(Ljava/lang/Object;)V", false, false);
            resetFld_26 = new JavaMethod(_cmj_theClass, typeof(void), "reset", "()V", false, false);
            getJMSMessageIDFld_27 = new JavaMethod(_cmj_theClass, typeof(string), "getJMSMessageID", "()Ljava/lang/String;", false, false);
            setJMSMessageIDFld_28 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSMessageID", "(Ljava/lang/String;)V", false, false);
            getJMSTimestampFld_29 = new JavaMethod(_cmj_theClass, typeof(long), "getJMSTimestamp", "()J", false, false);
            setJMSTimestampFld_30 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSTimestamp", "(J)V", false, false);
            // The byte form of the correlation ID returns "[B", a Java byte array, declared with
            // the bridge type byteArray rather than a .NET byte[].
            getJMSCorrelationIDAsBytesFld_31 = new JavaMethod(_cmj_theClass, typeof(byteArray), "getJMSCorrelationIDAsBytes", "()[B", false, false);
            setJMSCorrelationIDAsBytesFld_32 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSCorrelationIDAsBytes", "([B)V", false, false);
            setJMSCorrelationIDFld_33 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSCorrelationID", "(Ljava/lang/String;)V", false, false);
            getJMSCorrelationIDFld_34 = new JavaMethod(_cmj_theClass, typeof(string), "getJMSCorrelationID", "()Ljava/lang/String;", false, false);
            getJMSReplyToFld_35 = new JavaMethod(_cmj_theClass, typeof(Destination), "getJMSReplyTo", "()Ljavax/jms/Destination;", false, false);
            setJMSReplyToFld_36 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSReplyTo", "(Ljavax/jms/Destination;)V", false, false);
            getJMSDestinationFld_37 = new JavaMethod(_cmj_theClass, typeof(Destination), "getJMSDestination", "()Ljavax/jms/Destination;", false, false);
            setJMSDestinationFld_38 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSDestination", "(Ljavax/jms/Destination;)V", false, false);
            getJMSDeliveryModeFld_39 = new JavaMethod(_cmj_theClass, typeof(int), "getJMSDeliveryMode", "()I", false, false);
            setJMSDeliveryModeFld_40 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSDeliveryMode", "(I)V", false, false);
            getJMSRedeliveredFld_41 = new JavaMethod(_cmj_theClass, typeof(bool), "getJMSRedelivered", "()Z", false, false);
            setJMSRedeliveredFld_42 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSRedelivered", "(Z)V", false, false);
            getJMSTypeFld_43 = new JavaMethod(_cmj_theClass, typeof(string), "getJMSType", "()Ljava/lang/String;", false, false);
            setJMSTypeFld_44 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSType", "(Ljava/lang/String;)V", false, false);
            getJMSExpirationFld_45 = new JavaMethod(_cmj_theClass, typeof(long), "getJMSExpiration", "()J", false, false);
            setJMSExpirationFld_46 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSExpiration", "(J)V", false, false);
            getJMSPriorityFld_47 = new JavaMethod(_cmj_theClass, typeof(int), "getJMSPriority", "()I", false, false);
            setJMSPriorityFld_48 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSPriority", "(I)V", false, false);
            clearPropertiesFld_49 = new JavaMethod(_cmj_theClass, typeof(void), "clearProperties", "()V", false, false);
            propertyExistsFld_50 = new JavaMethod(_cmj_theClass, typeof(bool), "propertyExists", "(Ljava/lang/String;)Z", false, false);
            getBooleanPropertyFld_51 = new JavaMethod(_cmj_theClass, typeof(bool), "getBooleanProperty", "(Ljava/lang/String;)Z", false, false);
            getBytePropertyFld_52 = new JavaMethod(_cmj_theClass, typeof(byte), "getByteProperty", "(Ljava/lang/String;)B", false, false);
            getShortPropertyFld_53 = new JavaMethod(_cmj_theClass, typeof(short), "getShortProperty", "(Ljava/lang/String;)S", false, false);
            getIntPropertyFld_54 = new JavaMethod(_cmj_theClass, typeof(int), "getIntProperty", "(Ljava/lang/String;)I", false, false);
            getLongPropertyFld_55 = new JavaMethod(_cmj_theClass, typeof(long), "getLongProperty", "(Ljava/lang/String;)J", false, false);
            getFloatPropertyFld_56 = new JavaMethod(_cmj_theClass, typeof(float), "getFloatProperty", "(Ljava/lang/String;)F", false, false);
            getDoublePropertyFld_57 = new JavaMethod(_cmj_theClass, typeof(double), "getDoubleProperty", "(Ljava/lang/String;)D", false, false);
            getStringPropertyFld_58 = new JavaMethod(_cmj_theClass, typeof(string), "getStringProperty", "(Ljava/lang/String;)Ljava/lang/String;", false, false);
            getObjectPropertyFld_59 = new JavaMethod(_cmj_theClass, typeof(object), "getObjectProperty", "(Ljava/lang/String;)Ljava/lang/Object;", false, false);
            // getPropertyNames returns the java.util.Enumeration type imported at the top of the
            // file.
            getPropertyNamesFld_60 = new JavaMethod(_cmj_theClass, typeof(Enumeration), "getPropertyNames", "()Ljava/util/Enumeration;", false, false);
            // Property setters take the name first and the value second, e.g.
            // "(Ljava/lang/String;I)V" for a string name and an int value.
            setBooleanPropertyFld_61 = new JavaMethod(_cmj_theClass, typeof(void), "setBooleanProperty", "(Ljava/lang/String;Z)V", false, false);
            setBytePropertyFld_62 = new JavaMethod(_cmj_theClass, typeof(void), "setByteProperty", "(Ljava/lang/String;B)V", false, false);
            setShortPropertyFld_63 = new JavaMethod(_cmj_theClass, typeof(void), "setShortProperty", "(Ljava/lang/String;S)V", false, false);
            setIntPropertyFld_64 = new JavaMethod(_cmj_theClass, typeof(void), "setIntProperty", "(Ljava/lang/String;I)V", false, false);
            setLongPropertyFld_65 = new JavaMethod(_cmj_theClass, typeof(void), "setLongProperty", "(Ljava/lang/String;J)V", false, false);
            setFloatPropertyFld_66 = new JavaMethod(_cmj_theClass, typeof(void), "setFloatProperty", "(Ljava/lang/String;F)V", false, false);
            setDoublePropertyFld_67 = new JavaMethod(_cmj_theClass, typeof(void), "setDoubleProperty", "(Ljava/lang/String;D)V", false, false);
            setStringPropertyFld_68 = new JavaMethod(_cmj_theClass, typeof(void), "setStringProperty", "(Ljava/lang/String;Ljava/lang/String;)V", false, false);
            setObjectPropertyFld_69 = new JavaMethod(_cmj_theClass, typeof(void), "setObjectProperty", "(Ljava/lang/String;Ljava/lang/Object;)V", false, false);
            acknowledgeFld_70 = new JavaMethod(_cmj_theClass, typeof(void), "acknowledge", "()V", false, false);
            clearBodyFld_71 = new JavaMethod(_cmj_theClass, typeof(void), "clearBody", "()V", false, false);
        }
        /// <summary>
        /// Wraps a Java object that already exists; no Java object is created here. The handle goes
        /// unchanged to the base class, and every later call goes through it.
        /// </summary>
        public BytesMessageImpl(JNIHandle jobj): base(jobj)
        {
        }

        /// <summary>
        /// Returns a proxy of this type when the argument's Java object is a BytesMessage,
        /// otherwise null. The argument is cast to JavaProxy first, so a non-proxy object throws
        /// InvalidCastException before any type test. On success the new proxy gets a new JNIHandle
        /// built from JObjectDuplicate, so it does not reuse the argument's JNIHandle instance.
        /// </summary>
        public static BytesMessageImpl From(object proxy) {
            if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
                return new BytesMessageImpl(
                    new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
            else
                return null;
        }

        /// <summary>
        /// Returns the body length reported by the Java object, as a Java long passed through
        /// CallLong.
        /// </summary>
        public long getBodyLength() {
            return getBodyLengthFld_0.CallLong(this);
        }

        /// <summary>
        /// Each read method is a separate call across the bridge. The Java object advances its own
        /// read position, so the order of reads must match the order in which values were written.
        /// </summary>
        public bool readBoolean() {
            return readBooleanFld_1.CallBool(this);
        }

        public byte readByte() {
            return readByteFld_2.CallByte(this);
        }

        /// <summary>
        /// Example: a body byte with all bits set comes back as 255 here, as an int, while Java's
        /// readByte reports the same byte as -1.
        /// </summary>
        public int readUnsignedByte() {
            return readUnsignedByteFld_3.CallInt(this);
        }

        public short readShort() {
            return readShortFld_4.CallShort(this);
        }

        public int readUnsignedShort() {
            return readUnsignedShortFld_5.CallInt(this);
        }

        /// <summary>
        /// Java char and .NET char are both 16-bit UTF-16 code units, so CallChar needs no
        /// widening.
        /// </summary>
        public char readChar() {
            return readCharFld_6.CallChar(this);
        }

        public int readInt() {
            return readIntFld_7.CallInt(this);
        }

        public long readLong() {
            return readLongFld_8.CallLong(this);
        }

        public float readFloat() {
            return readFloatFld_9.CallFloat(this);
        }

        public double readDouble() {
            return readDoubleFld_10.CallDouble(this);
        }

        /// <summary>
        /// Reads a string through Java readUTF and returns it as a .NET string via CallString.
        /// </summary>
        public string readUTF() {
            return readUTFFld_11.CallString(this);
        }

        /// <summary>
        /// Asks Java to fill the array behind value and returns the count the Java method reports.
        /// The jvalue array has one slot for the single parameter. The using block disposes the
        /// argument list right after the call, even if the call throws.
        /// </summary>
        public int readBytes(byteArray value) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(value))
                return readBytesFld_12.CallInt(this, __jmargs);
        }

        /// <summary>
        /// Works like the one-argument overload but adds length as a second jvalue, so the array
        /// needs two slots. The Add calls must follow the descriptor order: array, then int.
        /// </summary>
        public int readBytes(byteArray value, int length) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(value).Add(length))
                return readBytesFld_13.CallInt(this, __jmargs);
        }

        /// <summary>
        /// Writers pass the single value straight to a CallVoid overload without building an
        /// argument list, and the Java method appends it to the body.
        /// </summary>
        public void writeBoolean(bool value) {
            writeBooleanFld_14.CallVoid(this, value);
        }

        public void writeByte(byte value) {
            writeByteFld_15.CallVoid(this, value);
        }

        public void writeShort(short value) {
            writeShortFld_16.CallVoid(this, value);
        }

        public void writeChar(char value) {
            writeCharFld_17.CallVoid(this, value);
        }

        public void writeInt(int value) {
            writeIntFld_18.CallVoid(this, value);
        }

        public void writeLong(long value) {
            writeLongFld_19.CallVoid(this, value);
        }

        public void writeFloat(float value) {
            writeFloatFld_20.CallVoid(this, value);
        }

        public void writeDouble(double value) {
            writeDoubleFld_21.CallVoid(this, value);
        }

        /// <summary>
        /// Sends the .NET string as the java.lang.String parameter named in the descriptor
        /// (Ljava/lang/String;)V.
        /// </summary>
        public void writeUTF(string value) {
            writeUTFFld_22.CallVoid(this, value);
        }

        public void writeBytes(byteArray value) {
            writeBytesFld_23.CallVoid(this, value);
        }

        /// <summary>
        /// Packs three arguments in the order of "([BII)V": array, offset, length. Example: offset
        /// 2 and length 3 select elements 2, 3 and 4 of value. This proxy does no bounds check of
        /// its own.
        /// </summary>
        public void writeBytes(byteArray value, int offset, int length) {
            jvalue[] __jargs = new jvalue[3];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(value).Add(offset).Add(length))
                writeBytesFld_24.CallVoid(this, __jmargs);
        }

        /// <summary>
        /// Accepts any .NET object and hands it to Java writeObject through CallVoid. The Java
        /// method decides which kinds of value it accepts.
        /// </summary>
        public void writeObject(object value) {
            writeObjectFld_25.CallVoid(this, value);
        }

        /// <summary>
        /// Calls Java reset, which in the messaging API puts the body in read-only mode with the
        /// position at the start. This is the step between writing a body and reading it back.
        /// </summary>
        public void reset() {
            resetFld_26.CallVoid(this);
        }

        /// <summary>
        /// Header getters and setters each forward to one Java method with no local caching, so a
        /// value read right after a set comes from the Java object.
        /// </summary>
        public string getJMSMessageID() {
            return getJMSMessageIDFld_27.CallString(this);
        }

        public void setJMSMessageID(string id) {
            setJMSMessageIDFld_28.CallVoid(this, id);
        }

        /// <summary>
        /// The timestamp travels as a Java long, unchanged, in both directions.
        /// </summary>
        public long getJMSTimestamp() {
            return getJMSTimestampFld_29.CallLong(this);
        }

        public void setJMSTimestamp(long timestamp) {
            setJMSTimestampFld_30.CallVoid(this, timestamp);
        }

        /// <summary>
        /// Two paths for the array result. When the method is marked leaf, CallObject yields a raw
        /// reference that is cast to long: 0 becomes null, and any other value is wrapped in a new
        /// byteArray over a new JNIHandle. Otherwise CallObject is asked for a byteArray-typed
        /// result, which is then cast.
        /// </summary>
        public byteArray getJMSCorrelationIDAsBytes() {
            if (getJMSCorrelationIDAsBytesFld_31.IsLeafType) {
                long ptr = (long) getJMSCorrelationIDAsBytesFld_31.CallObject(this);
                return ptr == 0 ? null : new byteArray(new JNIHandle(ptr));
            }
            return (byteArray) getJMSCorrelationIDAsBytesFld_31.CallObject(this, typeof(byteArray), false);
        }

        /// <summary>
        /// Passes the byteArray proxy through as the Java [B argument.
        /// </summary>
        public void setJMSCorrelationIDAsBytes(byteArray correlationID) {
            setJMSCorrelationIDAsBytesFld_32.CallVoid(this, correlationID);
        }

        /// <summary>
        /// The string and byte forms of the correlation ID are separate Java methods, and this
        /// proxy keeps no link between them.
        /// </summary>
        public void setJMSCorrelationID(string correlationID) {
            setJMSCorrelationIDFld_33.CallVoid(this, correlationID);
        }

        public string getJMSCorrelationID() {
            return getJMSCorrelationIDFld_34.CallString(this);
        }

        /// <summary>
        /// Requests the result typed as Destination and casts it.
        /// </summary>
        public Destination getJMSReplyTo() {
            return (Destination) getJMSReplyToFld_35.CallObject(this, typeof(Destination), false);
        }

        /// <summary>
        /// Passes typeof(Destination) along with the value, matching the declared parameter type in
        /// the descriptor (Ljavax/jms/Destination;)V.
        /// </summary>
        public void setJMSReplyTo(Destination replyTo) {
            setJMSReplyToFld_36.CallVoid(this, replyTo, typeof(Destination));
        }

        public Destination getJMSDestination() {
            return (Destination) getJMSDestinationFld_37.CallObject(this, typeof(Destination), false);
        }

        public void setJMSDestination(Destination destination) {
            setJMSDestinationFld_38.CallVoid(this, destination, typeof(Destination));
        }

        public int getJMSDeliveryMode() {
            return getJMSDeliveryModeFld_39.CallInt(this);
        }

        /// <summary>
        /// Forwards the int unchanged and does not check it against any set of delivery modes.
        /// </summary>
        public void setJMSDeliveryMode(int deliveryMode) {
            setJMSDeliveryModeFld_40.CallVoid(this, deliveryMode);
        }

        public bool getJMSRedelivered() {
            return getJMSRedeliveredFld_41.CallBool(this);
        }

        public void setJMSRedelivered(bool redelivered) {
            setJMSRedeliveredFld_42.CallVoid(this, redelivered);
        }

        public string getJMSType() {
            return getJMSTypeFld_43.CallString(this);
        }

        public void setJMSType(string type) {
            setJMSTypeFld_44.CallVoid(this, type);
        }

        public long getJMSExpiration() {
            return getJMSExpirationFld_45.CallLong(this);
        }

        public void setJMSExpiration(long expiration) {
            setJMSExpirationFld_46.CallVoid(this, expiration);
        }

        public int getJMSPriority() {
            return getJMSPriorityFld_47.CallInt(this);
        }

        /// <summary>
        /// Forwards the priority without a range check; any limits come from the Java object.
        /// </summary>
        public void setJMSPriority(int priority) {
            setJMSPriorityFld_48.CallVoid(this, priority);
        }

        /// <summary>
        /// Forwards to Java clearProperties. The body is a separate matter, handled by clearBody.
        /// </summary>
        public void clearProperties() {
            clearPropertiesFld_49.CallVoid(this);
        }

        /// <summary>
        /// Property lookups pack the name into a one-slot jvalue array, even with a single
        /// argument, and dispose the argument list when the call ends.
        /// </summary>
        public bool propertyExists(string name) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name))
                return propertyExistsFld_50.CallBool(this, __jmargs);
        }

        /// <summary>
        /// Each typed property getter calls a different Java method, and any conversion between the
        /// stored type and the requested one happens on the Java side.
        /// </summary>
        public bool getBooleanProperty(string name) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name))
                return getBooleanPropertyFld_51.CallBool(this, __jmargs);
        }

        public byte getByteProperty(string name) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name))
                return getBytePropertyFld_52.CallByte(this, __jmargs);
        }

        public short getShortProperty(string name) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name))
                return getShortPropertyFld_53.CallShort(this, __jmargs);
        }

        public int getIntProperty(string name) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name))
                return getIntPropertyFld_54.CallInt(this, __jmargs);
        }

        public long getLongProperty(string name) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name))
                return getLongPropertyFld_55.CallLong(this, __jmargs);
        }

        public float getFloatProperty(string name) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name))
                return getFloatPropertyFld_56.CallFloat(this, __jmargs);
        }

        public double getDoubleProperty(string name) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name))
                return getDoublePropertyFld_57.CallDouble(this, __jmargs);
        }

        public string getStringProperty(string name) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name))
                return getStringPropertyFld_58.CallString(this, __jmargs);
        }

        /// <summary>
        /// Requests the result as object, so callers get whatever the bridge returns and must cast
        /// it themselves.
        /// </summary>
        public object getObjectProperty(string name) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name))
                return getObjectPropertyFld_59.CallObject(this, typeof(object), false, __jmargs);
        }

        /// <summary>
        /// Requests the result typed as the java.util Enumeration proxy and casts it.
        /// </summary>
        public Enumeration getPropertyNames() {
            return (Enumeration) getPropertyNamesFld_60.CallObject(this, typeof(Enumeration), false);
        }

        /// <summary>
        /// Setters pack two jvalues, name then value, in the order of the descriptor
        /// "(Ljava/lang/String;Z)V". Swapping the Add calls would send the value where the Java
        /// method expects the name.
        /// </summary>
        public void setBooleanProperty(string name, bool value) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name).Add(value))
                setBooleanPropertyFld_61.CallVoid(this, __jmargs);
        }

        public void setByteProperty(string name, byte value) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name).Add(value))
                setBytePropertyFld_62.CallVoid(this, __jmargs);
        }

        public void setShortProperty(string name, short value) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name).Add(value))
                setShortPropertyFld_63.CallVoid(this, __jmargs);
        }

        public void setIntProperty(string name, int value) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name).Add(value))
                setIntPropertyFld_64.CallVoid(this, __jmargs);
        }

        public void setLongProperty(string name, long value) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name).Add(value))
                setLongPropertyFld_65.CallVoid(this, __jmargs);
        }

        public void setFloatProperty(string name, float value) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name).Add(value))
                setFloatPropertyFld_66.CallVoid(this, __jmargs);
        }

        public void setDoubleProperty(string name, double value) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name).Add(value))
                setDoublePropertyFld_67.CallVoid(this, __jmargs);
        }

        public void setStringProperty(string name, string value) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name).Add(value))
                setStringPropertyFld_68.CallVoid(this, __jmargs);
        }

        /// <summary>
        /// Works like the other setters, but value can be any .NET object, and the Java side
        /// decides which object types it accepts.
        /// </summary>
        public void setObjectProperty(string name, object value) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments __jmargs = new JavaMethodArguments(__jargs).Add(name).Add(value))
                setObjectPropertyFld_69.CallVoid(this, __jmargs);
        }

        /// <summary>
        /// Forwards acknowledge to the Java object; the call takes no arguments and returns
        /// nothing.
        /// </summary>
        public void acknowledge() {
            acknowledgeFld_70.CallVoid(this);
        }

        /// <summary>
        /// Calls Java clearBody. Properties are left to clearProperties and headers to their own
        /// setters.
        /// </summary>
        public void clearBody() {
            clearBodyFld_71.CallVoid(this);
        }
    }
}
