/*
 * Wraps a Java javax.jms.TextMessage object so .NET code can read and set its text, headers and
 * typed properties through the bridge. The static constructor registers the Java interface once
 * and binds one method binding per Java method into static fields that every instance shares. Each
 * instance method then forwards to its binding, with this proxy as the Java receiver. Header
 * accessors pass their single argument straight through, while the property accessors first pack
 * their arguments into a jvalue buffer that is disposed after the call. Instances come either from
 * a raw JNI handle or from From, which rewraps another proxy whose Java object is a TextMessage.
 */
using System;
using Codemesh.JuggerNET;

namespace javax.jms
{
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
    public class TextMessageImpl : JuggerNETProxyObject, TextMessage, Message
    {
        /// <summary>
        /// Registered Java class for javax/jms/TextMessage. Every JavaMethod binding below is built
        /// from it, and From uses it for the runtime type test.
        /// </summary>
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
        
        /// <summary>
        /// One static binding per Java method, shared by all instances and assigned once in the
        /// static constructor. The numeric suffix is just part of each name and follows the order
        /// of assignment.
        /// </summary>
        private static Codemesh.JuggerNET.JavaMethod setTextFld_0;
        private static Codemesh.JuggerNET.JavaMethod getTextFld_1;
        private static Codemesh.JuggerNET.JavaMethod getJMSMessageIDFld_2;
        private static Codemesh.JuggerNET.JavaMethod setJMSMessageIDFld_3;
        private static Codemesh.JuggerNET.JavaMethod getJMSTimestampFld_4;
        private static Codemesh.JuggerNET.JavaMethod setJMSTimestampFld_5;
        private static Codemesh.JuggerNET.JavaMethod getJMSCorrelationIDAsBytesFld_6;
        private static Codemesh.JuggerNET.JavaMethod setJMSCorrelationIDAsBytesFld_7;
        private static Codemesh.JuggerNET.JavaMethod setJMSCorrelationIDFld_8;
        private static Codemesh.JuggerNET.JavaMethod getJMSCorrelationIDFld_9;
        private static Codemesh.JuggerNET.JavaMethod getJMSReplyToFld_10;
        private static Codemesh.JuggerNET.JavaMethod setJMSReplyToFld_11;
        private static Codemesh.JuggerNET.JavaMethod getJMSDestinationFld_12;
        private static Codemesh.JuggerNET.JavaMethod setJMSDestinationFld_13;
        private static Codemesh.JuggerNET.JavaMethod getJMSDeliveryModeFld_14;
        private static Codemesh.JuggerNET.JavaMethod setJMSDeliveryModeFld_15;
        private static Codemesh.JuggerNET.JavaMethod getJMSRedeliveredFld_16;
        private static Codemesh.JuggerNET.JavaMethod setJMSRedeliveredFld_17;
        private static Codemesh.JuggerNET.JavaMethod getJMSTypeFld_18;
        private static Codemesh.JuggerNET.JavaMethod setJMSTypeFld_19;
        private static Codemesh.JuggerNET.JavaMethod getJMSExpirationFld_20;
        private static Codemesh.JuggerNET.JavaMethod setJMSExpirationFld_21;
        private static Codemesh.JuggerNET.JavaMethod getJMSPriorityFld_22;
        private static Codemesh.JuggerNET.JavaMethod setJMSPriorityFld_23;
        private static Codemesh.JuggerNET.JavaMethod clearPropertiesFld_24;
        private static Codemesh.JuggerNET.JavaMethod propertyExistsFld_25;
        private static Codemesh.JuggerNET.JavaMethod getBooleanPropertyFld_26;
        private static Codemesh.JuggerNET.JavaMethod getBytePropertyFld_27;
        private static Codemesh.JuggerNET.JavaMethod getShortPropertyFld_28;
        private static Codemesh.JuggerNET.JavaMethod getIntPropertyFld_29;
        private static Codemesh.JuggerNET.JavaMethod getLongPropertyFld_30;
        private static Codemesh.JuggerNET.JavaMethod getFloatPropertyFld_31;
        private static Codemesh.JuggerNET.JavaMethod getDoublePropertyFld_32;
        private static Codemesh.JuggerNET.JavaMethod getStringPropertyFld_33;
        private static Codemesh.JuggerNET.JavaMethod getObjectPropertyFld_34;
        private static Codemesh.JuggerNET.JavaMethod getPropertyNamesFld_35;
        private static Codemesh.JuggerNET.JavaMethod setBooleanPropertyFld_36;
        private static Codemesh.JuggerNET.JavaMethod setBytePropertyFld_37;
        private static Codemesh.JuggerNET.JavaMethod setShortPropertyFld_38;
        private static Codemesh.JuggerNET.JavaMethod setIntPropertyFld_39;
        private static Codemesh.JuggerNET.JavaMethod setLongPropertyFld_40;
        private static Codemesh.JuggerNET.JavaMethod setFloatPropertyFld_41;
        private static Codemesh.JuggerNET.JavaMethod setDoublePropertyFld_42;
        private static Codemesh.JuggerNET.JavaMethod setStringPropertyFld_43;
        private static Codemesh.JuggerNET.JavaMethod setObjectPropertyFld_44;
        private static Codemesh.JuggerNET.JavaMethod acknowledgeFld_45;
        private static Codemesh.JuggerNET.JavaMethod clearBodyFld_46;
        
        /// <summary>
        /// Runs once, before the first use of the type. The class must be registered first because
        /// every JavaMethod constructor below takes _cmj_theClass, which would still hold its
        /// default null if the order were swapped.
        /// </summary>
        static TextMessageImpl() {
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/TextMessage", typeof(javax.jms.TextMessage), typeof(TextMessageImpl), null);
            // Each binding pairs a .NET return type with the JNI method name and descriptor. For
            // example, "(Ljava/lang/String;)V" takes one String and returns void, and typeof(void)
            // mirrors that trailing V.
            setTextFld_0 = new JavaMethod(_cmj_theClass, typeof(void), "setText", "(Ljava/lang/String;)V", false, false);
            getTextFld_1 = new JavaMethod(_cmj_theClass, typeof(string), "getText", "()Ljava/lang/String;", false, false);
            getJMSMessageIDFld_2 = new JavaMethod(_cmj_theClass, typeof(string), "getJMSMessageID", "()Ljava/lang/String;", false, false);
            setJMSMessageIDFld_3 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSMessageID", "(Ljava/lang/String;)V", false, false);
            // J is the JNI code for a Java long, which matches typeof(long) here and the long
            // argument of the setter on the next line.
            getJMSTimestampFld_4 = new JavaMethod(_cmj_theClass, typeof(long), "getJMSTimestamp", "()J", false, false);
            setJMSTimestampFld_5 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSTimestamp", "(J)V", false, false);
            // [B is a Java byte array, so the result is exposed through the byteArray proxy type
            // rather than as a .NET byte[].
            getJMSCorrelationIDAsBytesFld_6 = new JavaMethod(_cmj_theClass, typeof(byteArray), "getJMSCorrelationIDAsBytes", "()[B", false, false);
            setJMSCorrelationIDAsBytesFld_7 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSCorrelationIDAsBytes", "([B)V", false, false);
            setJMSCorrelationIDFld_8 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSCorrelationID", "(Ljava/lang/String;)V", false, false);
            getJMSCorrelationIDFld_9 = new JavaMethod(_cmj_theClass, typeof(string), "getJMSCorrelationID", "()Ljava/lang/String;", false, false);
            // The descriptor Ljavax/jms/Destination; maps to the .NET Destination interface in
            // both the getter and the matching setter.
            getJMSReplyToFld_10 = new JavaMethod(_cmj_theClass, typeof(javax.jms.Destination), "getJMSReplyTo", "()Ljavax/jms/Destination;", false, false);
            setJMSReplyToFld_11 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSReplyTo", "(Ljavax/jms/Destination;)V", false, false);
            getJMSDestinationFld_12 = new JavaMethod(_cmj_theClass, typeof(javax.jms.Destination), "getJMSDestination", "()Ljavax/jms/Destination;", false, false);
            setJMSDestinationFld_13 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSDestination", "(Ljavax/jms/Destination;)V", false, false);
            getJMSDeliveryModeFld_14 = new JavaMethod(_cmj_theClass, typeof(int), "getJMSDeliveryMode", "()I", false, false);
            setJMSDeliveryModeFld_15 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSDeliveryMode", "(I)V", false, false);
            getJMSRedeliveredFld_16 = new JavaMethod(_cmj_theClass, typeof(bool), "getJMSRedelivered", "()Z", false, false);
            setJMSRedeliveredFld_17 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSRedelivered", "(Z)V", false, false);
            getJMSTypeFld_18 = new JavaMethod(_cmj_theClass, typeof(string), "getJMSType", "()Ljava/lang/String;", false, false);
            setJMSTypeFld_19 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSType", "(Ljava/lang/String;)V", false, false);
            getJMSExpirationFld_20 = new JavaMethod(_cmj_theClass, typeof(long), "getJMSExpiration", "()J", false, false);
            setJMSExpirationFld_21 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSExpiration", "(J)V", false, false);
            getJMSPriorityFld_22 = new JavaMethod(_cmj_theClass, typeof(int), "getJMSPriority", "()I", false, false);
            setJMSPriorityFld_23 = new JavaMethod(_cmj_theClass, typeof(void), "setJMSPriority", "(I)V", false, false);
            clearPropertiesFld_24 = new JavaMethod(_cmj_theClass, typeof(void), "clearProperties", "()V", false, false);
            // From here on, each property accessor takes the property name as its first Java
            // String argument. The letter after it (Z, B, S, I, J, F or D) gives the Java
            // primitive type that is read or written: boolean, byte, short, int, long, float or
            // double.
            propertyExistsFld_25 = new JavaMethod(_cmj_theClass, typeof(bool), "propertyExists", "(Ljava/lang/String;)Z", false, false);
            getBooleanPropertyFld_26 = new JavaMethod(_cmj_theClass, typeof(bool), "getBooleanProperty", "(Ljava/lang/String;)Z", false, false);
            getBytePropertyFld_27 = new JavaMethod(_cmj_theClass, typeof(byte), "getByteProperty", "(Ljava/lang/String;)B", false, false);
            getShortPropertyFld_28 = new JavaMethod(_cmj_theClass, typeof(short), "getShortProperty", "(Ljava/lang/String;)S", false, false);
            getIntPropertyFld_29 = new JavaMethod(_cmj_theClass, typeof(int), "getIntProperty", "(Ljava/lang/String;)I", false, false);
            getLongPropertyFld_30 = new JavaMethod(_cmj_theClass, typeof(long), "getLongProperty", "(Ljava/lang/String;)J", false, false);
            getFloatPropertyFld_31 = new JavaMethod(_cmj_theClass, typeof(float), "getFloatProperty", "(Ljava/lang/String;)F", false, false);
            getDoublePropertyFld_32 = new JavaMethod(_cmj_theClass, typeof(double), "getDoubleProperty", "(Ljava/lang/String;)D", false, false);
            getStringPropertyFld_33 = new JavaMethod(_cmj_theClass, typeof(string), "getStringProperty", "(Ljava/lang/String;)Ljava/lang/String;", false, false);
            // The Java Object result is bound to typeof(object), so the caller must cast the value
            // that comes back.
            getObjectPropertyFld_34 = new JavaMethod(_cmj_theClass, typeof(object), "getObjectProperty", "(Ljava/lang/String;)Ljava/lang/Object;", false, false);
            getPropertyNamesFld_35 = new JavaMethod(_cmj_theClass, typeof(java.util.Enumeration), "getPropertyNames", "()Ljava/util/Enumeration;", false, false);
            setBooleanPropertyFld_36 = new JavaMethod(_cmj_theClass, typeof(void), "setBooleanProperty", "(Ljava/lang/String;Z)V", false, false);
            setBytePropertyFld_37 = new JavaMethod(_cmj_theClass, typeof(void), "setByteProperty", "(Ljava/lang/String;B)V", false, false);
            setShortPropertyFld_38 = new JavaMethod(_cmj_theClass, typeof(void), "setShortProperty", "(Ljava/lang/String;S)V", false, false);
            setIntPropertyFld_39 = new JavaMethod(_cmj_theClass, typeof(void), "setIntProperty", "(Ljava/lang/String;I)V", false, false);
            setLongPropertyFld_40 = new JavaMethod(_cmj_theClass, typeof(void), "setLongProperty", "(Ljava/lang/String;J)V", false, false);
            setFloatPropertyFld_41 = new JavaMethod(_cmj_theClass, typeof(void), "setFloatProperty", "(Ljava/lang/String;F)V", false, false);
            setDoublePropertyFld_42 = new JavaMethod(_cmj_theClass, typeof(void), "setDoubleProperty", "(Ljava/lang/String;D)V", false, false);
            setStringPropertyFld_43 = new JavaMethod(_cmj_theClass, typeof(void), "setStringProperty", "(Ljava/lang/String;Ljava/lang/String;)V", false, false);
            setObjectPropertyFld_44 = new JavaMethod(_cmj_theClass, typeof(void), "setObjectProperty", "(Ljava/lang/String;Ljava/lang/Object;)V", false, false);
            acknowledgeFld_45 = new JavaMethod(_cmj_theClass, typeof(void), "acknowledge", "()V", false, false);
            clearBodyFld_46 = new JavaMethod(_cmj_theClass, typeof(void), "clearBody", "()V", false, false);
        }
        
        /// <summary>
        /// Wraps an existing JNI handle by handing it to the base proxy; no Java call is made here.
        /// </summary>
        public TextMessageImpl (Codemesh.JuggerNET.JNIHandle jobj) : base(jobj) 
        {
        }
        
        /// <summary>
        /// Rewraps any proxy whose Java object is a TextMessage, for example one obtained as a
        /// plain Message. The argument is cast to JavaProxy before the test, so a non-proxy object
        /// throws InvalidCastException rather than returning null. A proxy of another Java type
        /// yields null. The new instance wraps the handle returned by JObjectDuplicate, not the
        /// caller's own handle.
        /// </summary>
        public static TextMessageImpl From(object proxy) {
            if (_cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy)proxy))
            return new TextMessageImpl(new JNIHandle(((Codemesh.JuggerNET.JavaProxy)proxy).JObjectDuplicate));
            else
            return null;
        }
        
        /// <summary>
        /// The cast to object selects the object-taking CallVoid overload. Every string argument in
        /// this class is passed the same way.
        /// </summary>
        public void setText(string string_) {
            setTextFld_0.CallVoid(this, ((object)string_));
        }
        
        public string getText() {
            return getTextFld_1.CallString(this);
        }
        
        public string getJMSMessageID() {
            return getJMSMessageIDFld_2.CallString(this);
        }
        
        public void setJMSMessageID(string id) {
            setJMSMessageIDFld_3.CallVoid(this, ((object)id));
        }
        
        public long getJMSTimestamp() {
            return getJMSTimestampFld_4.CallLong(this);
        }
        
        /// <summary>
        /// The long is passed directly so it lines up with the J in the bound descriptor (J)V.
        /// </summary>
        public void setJMSTimestamp(long timestamp) {
            setJMSTimestampFld_5.CallVoid(this, timestamp);
        }
        
        /// <summary>
        /// Chooses between two paths using the binding's IsLeafType flag.
        /// </summary>
        public byteArray getJMSCorrelationIDAsBytes() {
            if (getJMSCorrelationIDAsBytesFld_6.IsLeafType) {
                // The leaf path reads the returned reference as a number. The value 0 stands for a
                // Java null and becomes a .NET null; any other value is wrapped in a new byteArray
                // proxy.
                long handle = getJMSCorrelationIDAsBytesFld_6.CallObject(this).ToInt64();
                return handle == 0L ? null : new byteArray(new JNIHandle (handle));
            }
            // Otherwise the bridge builds the typed byteArray result itself, and the cast only
            // narrows the static type.
            return ((byteArray)getJMSCorrelationIDAsBytesFld_6.CallObject(this, typeof(byteArray), false));
        }
        
        public void setJMSCorrelationIDAsBytes(byteArray correlationID) {
            setJMSCorrelationIDAsBytesFld_7.CallVoid(this, ((object)correlationID));
        }
        
        public void setJMSCorrelationID(string correlationID) {
            setJMSCorrelationIDFld_8.CallVoid(this, ((object)correlationID));
        }
        
        public string getJMSCorrelationID() {
            return getJMSCorrelationIDFld_9.CallString(this);
        }
        
        public javax.jms.Destination getJMSReplyTo() {
            // The bridge converts the returned reference to the Destination interface; the outer
            // cast only narrows the static type from object.
            return ((javax.jms.Destination)getJMSReplyToFld_10.CallObject(this, typeof(javax.jms.Destination), false));
        }
        
        public void setJMSReplyTo(javax.jms.Destination replyTo) {
            // Unlike the string setters, this call passes typeof(Destination) along with the
            // value, naming the declared parameter type that matches the descriptor
            // (Ljavax/jms/Destination;)V.
            setJMSReplyToFld_11.CallVoid(this, replyTo, typeof(javax.jms.Destination));
        }
        
        public javax.jms.Destination getJMSDestination() {
            return ((javax.jms.Destination)getJMSDestinationFld_12.CallObject(this, typeof(javax.jms.Destination), false));
        }
        
        public void setJMSDestination(javax.jms.Destination destination) {
            setJMSDestinationFld_13.CallVoid(this, destination, typeof(javax.jms.Destination));
        }
        
        public int getJMSDeliveryMode() {
            return getJMSDeliveryModeFld_14.CallInt(this);
        }
        
        public void setJMSDeliveryMode(int deliveryMode) {
            setJMSDeliveryModeFld_15.CallVoid(this, deliveryMode);
        }
        
        public bool getJMSRedelivered() {
            return getJMSRedeliveredFld_16.CallBool(this);
        }
        
        public void setJMSRedelivered(bool redelivered) {
            // A .NET bool maps to the Java boolean Z in (Z)V.
            setJMSRedeliveredFld_17.CallVoid(this, redelivered);
        }
        
        public string getJMSType() {
            return getJMSTypeFld_18.CallString(this);
        }
        
        public void setJMSType(string type) {
            setJMSTypeFld_19.CallVoid(this, ((object)type));
        }
        
        public long getJMSExpiration() {
            return getJMSExpirationFld_20.CallLong(this);
        }
        
        public void setJMSExpiration(long expiration) {
            setJMSExpirationFld_21.CallVoid(this, expiration);
        }
        
        public int getJMSPriority() {
            return getJMSPriorityFld_22.CallInt(this);
        }
        
        public void setJMSPriority(int priority) {
            setJMSPriorityFld_23.CallVoid(this, priority);
        }
        
        public void clearProperties() {
            // Takes no arguments, so it uses the call form without any argument list.
            clearPropertiesFld_24.CallVoid(this);
        }
        
        /// <summary>
        /// The property calls build an explicit argument list, unlike the header accessors. It is a
        /// jvalue buffer sized to the descriptor's argument count: here 1, for the name.
        /// </summary>
        public bool propertyExists(string name) {
            jvalue[] jArgs = new jvalue[1];
            // The using block disposes the argument list after the call returns or throws, so the
            // return inside it still triggers Dispose.
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                    jArgsMsg.Add(((object)name));
                    return propertyExistsFld_25.CallBool(this, jArgsMsg);
            }
        }
        
        public bool getBooleanProperty(string name) {
            jvalue[] jArgs = new jvalue[1];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                    jArgsMsg.Add(((object)name));
                    // Same one-argument pattern. The boolean result comes back through CallBool to
                    // match the Z that ends (Ljava/lang/String;)Z.
                    return getBooleanPropertyFld_26.CallBool(this, jArgsMsg);
            }
        }
        
        public byte getByteProperty(string name) {
            jvalue[] jArgs = new jvalue[1];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                    jArgsMsg.Add(((object)name));
                    // Uses CallByte to match the trailing B of (Ljava/lang/String;)B.
                    return getBytePropertyFld_27.CallByte(this, jArgsMsg);
            }
        }
        
        public short getShortProperty(string name) {
            jvalue[] jArgs = new jvalue[1];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                    jArgsMsg.Add(((object)name));
                    return getShortPropertyFld_28.CallShort(this, jArgsMsg);
            }
        }
        
        public int getIntProperty(string name) {
            jvalue[] jArgs = new jvalue[1];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                    jArgsMsg.Add(((object)name));
                    // Uses CallInt to match the trailing I. The getters for the other primitive
                    // types differ only in the Call variant and the descriptor letter.
                    return getIntPropertyFld_29.CallInt(this, jArgsMsg);
            }
        }
        
        public long getLongProperty(string name) {
            jvalue[] jArgs = new jvalue[1];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                    jArgsMsg.Add(((object)name));
                    return getLongPropertyFld_30.CallLong(this, jArgsMsg);
            }
        }
        
        public float getFloatProperty(string name) {
            jvalue[] jArgs = new jvalue[1];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                    jArgsMsg.Add(((object)name));
                    return getFloatPropertyFld_31.CallFloat(this, jArgsMsg);
            }
        }
        
        public double getDoubleProperty(string name) {
            jvalue[] jArgs = new jvalue[1];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                    jArgsMsg.Add(((object)name));
                    return getDoublePropertyFld_32.CallDouble(this, jArgsMsg);
            }
        }
        
        public string getStringProperty(string name) {
            jvalue[] jArgs = new jvalue[1];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                    jArgsMsg.Add(((object)name));
                    // The String result comes back through CallString, the same way getText reads
                    // the message body.
                    return getStringPropertyFld_33.CallString(this, jArgsMsg);
            }
        }
        
        public object getObjectProperty(string name) {
            jvalue[] jArgs = new jvalue[1];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                    jArgsMsg.Add(((object)name));
                    // The result type is requested only as object, so the caller must test or cast
                    // the returned value itself.
                    return getObjectPropertyFld_34.CallObject(this, typeof(object), false, jArgsMsg);
            }
        }
        
        public java.util.Enumeration getPropertyNames() {
            // Takes no name argument, so no argument buffer is built. The returned reference is
            // wrapped as the java.util.Enumeration proxy type.
            return ((java.util.Enumeration)getPropertyNamesFld_35.CallObject(this, typeof(java.util.Enumeration), false));
        }
        
        public void setBooleanProperty(string name, bool value) {
            // The buffer length of 2 matches the two chained Add calls. For
            // setBooleanProperty("ready", true), "ready" is supplied first and true second, the
            // order that (Ljava/lang/String;Z)V declares.
            jvalue[] jArgs = new jvalue[2];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                jArgsMsg.Add(((object)name))
                        .Add(value);
                // The call takes the filled list and runs inside the using block, so the buffer is
                // released only after Java has received both values.
                setBooleanPropertyFld_36.CallVoid(this, jArgsMsg);
            }
        }
        
        public void setByteProperty(string name, byte value) {
            jvalue[] jArgs = new jvalue[2];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                jArgsMsg.Add(((object)name))
                        .Add(value);
                setBytePropertyFld_37.CallVoid(this, jArgsMsg);
            }
        }
        
        public void setShortProperty(string name, short value) {
            jvalue[] jArgs = new jvalue[2];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                jArgsMsg.Add(((object)name))
                        .Add(value);
                setShortPropertyFld_38.CallVoid(this, jArgsMsg);
            }
        }
        
        public void setIntProperty(string name, int value) {
            jvalue[] jArgs = new jvalue[2];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                jArgsMsg.Add(((object)name))
                        .Add(value);
                setIntPropertyFld_39.CallVoid(this, jArgsMsg);
            }
        }
        
        public void setLongProperty(string name, long value) {
            // For setLongProperty("count", 5L), the name fills the first slot and the long fills
            // the second, matching (Ljava/lang/String;J)V.
            jvalue[] jArgs = new jvalue[2];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                jArgsMsg.Add(((object)name))
                        .Add(value);
                setLongPropertyFld_40.CallVoid(this, jArgsMsg);
            }
        }
        
        public void setFloatProperty(string name, float value) {
            jvalue[] jArgs = new jvalue[2];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                jArgsMsg.Add(((object)name))
                        .Add(value);
                setFloatPropertyFld_41.CallVoid(this, jArgsMsg);
            }
        }
        
        public void setDoubleProperty(string name, double value) {
            jvalue[] jArgs = new jvalue[2];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                jArgsMsg.Add(((object)name))
                        .Add(value);
                setDoublePropertyFld_42.CallVoid(this, jArgsMsg);
            }
        }
        
        public void setStringProperty(string name, string value) {
            jvalue[] jArgs = new jvalue[2];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                // Both arguments are cast to object, so the value string is added through the same
                // overload as the name.
                jArgsMsg.Add(((object)name))
                        .Add(((object)value));
                setStringPropertyFld_43.CallVoid(this, jArgsMsg);
            }
        }
        
        public void setObjectProperty(string name, object value) {
            jvalue[] jArgs = new jvalue[2];
            using (JavaMethodArguments jArgsMsg = new JavaMethodArguments (jArgs))
            {
                // The value is added as a plain object, matching the Java Object parameter in
                // (Ljava/lang/String;Ljava/lang/Object;)V.
                jArgsMsg.Add(((object)name))
                        .Add(((object)value));
                setObjectPropertyFld_44.CallVoid(this, jArgsMsg);
            }
        }
        
        public void acknowledge() {
            // Forwards with no arguments. What the acknowledgement covers is decided by the Java
            // side, not here.
            acknowledgeFld_45.CallVoid(this);
        }
        
        public void clearBody() {
            // Forwards with no arguments to the Java clearBody. Only the Java object's body is
            // affected, because this proxy caches nothing.
            clearBodyFld_46.CallVoid(this);
        }
    }
}
