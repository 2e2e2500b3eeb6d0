/*
 * Lets .NET code drive a Java ObjectMessage that lives in a running JVM: each public method
 * forwards to the Java method of the same name through a static JavaMethod handle and returns the
 * result the bridge converts back. The static constructor registers the Java class once and
 * resolves all forty-seven handles, each by name and JNI descriptor, before any instance exists or
 * From runs, so every handle field is set before a call can reach it. The class adds no instance
 * fields of its own, so reads such as getObject, the header getters and the property getters ask
 * the Java object each time, and nothing is cached in .NET. Methods that take a property name pack
 * their arguments into a jvalue buffer in Java parameter order, make the call, and dispose the
 * buffer afterwards.
 */
using System;

namespace javax.jms
{
    /// <summary>
    /// Message that holds a serializable Java object.
    /// <p>
    /// If a client needs to pass an object over JMS, it can use this
    /// message type.
    /// </summary>
    [Codemesh.JuggerNET.JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
    public class ObjectMessageImpl : Codemesh.JuggerNET.JuggerNETProxyObject, javax.jms.ObjectMessage, javax.jms.Message
    {
        /// <summary>
        /// Handle for the Java class javax.jms.ObjectMessage, set once by the static constructor;
        /// every JavaMethod handle below is bound to it, and From uses it to test whether another
        /// proxy's Java object is an ObjectMessage.
        /// </summary>
        private static Codemesh.JuggerNET.JavaClass _cmj_theClass;

        /// <summary>
        /// Runs once, before the first instance is built and before any static member such as From
        /// is used, so each handle field is filled before a proxied method can read it; if anything
        /// here throws, the type fails to initialize and every later use of ObjectMessageImpl
        /// throws TypeInitializationException.
        /// </summary>
        static ObjectMessageImpl()
        {
            // Pairs the Java class name, written with slashes as JNI expects, with the .NET
            // ObjectMessage interface and this proxy class; every handle created below is bound to
            // the returned class handle, so this must come first.
            _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/ObjectMessage",
                                                                       typeof(javax.jms.ObjectMessage),
                                                                       typeof(javax.jms.ObjectMessageImpl), null);

            // Each handle pairs a Java method name with its JNI descriptor and a .NET return type:
            // (Ljava/io/Serializable;)V takes one Serializable and returns void, matching
            // typeof(void). JNI finds a method by its exact name and descriptor, so a mismatch
            // here leaves the call unresolvable.
            setObjectFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setObject", "(Ljava/io/Serializable;)V", false, false);
            // An empty parameter list () followed by an L...; object type: getObject takes no
            // arguments and returns a Serializable, so its wrapper needs no argument buffer.
            getObjectFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.io.Serializable), "getObject", "()Ljava/io/Serializable;", false, false);
            getJMSMessageIDFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "getJMSMessageID", "()Ljava/lang/String;", false, false);
            setJMSMessageIDFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSMessageID", "(Ljava/lang/String;)V", false, false);
            // J is the JNI code for a 64-bit long, the same width as C# long, so a value such as
            // 5000000000, too large for an int, passes through with no narrowing.
            getJMSTimestampFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "getJMSTimestamp", "()J", false, false);
            setJMSTimestampFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSTimestamp", "(J)V", false, false);
            // [B is a Java byte array; it is typed as the bridge's byteArray wrapper rather than a
            // .NET byte[], and getJMSCorrelationIDAsBytes may read it back as a raw JNI handle.
            getJMSCorrelationIDAsBytesFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(Codemesh.JuggerNET.byteArray), "getJMSCorrelationIDAsBytes", "()[B", false, false);
            setJMSCorrelationIDAsBytesFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSCorrelationIDAsBytes", "([B)V", false, false);
            setJMSCorrelationIDFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSCorrelationID", "(Ljava/lang/String;)V", false, false);
            getJMSCorrelationIDFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "getJMSCorrelationID", "()Ljava/lang/String;", false, false);
            // Destination is a JMS interface, so the .NET return type is the javax.jms.Destination
            // interface, not a concrete class.
            getJMSReplyToFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Destination), "getJMSReplyTo", "()Ljavax/jms/Destination;", false, false);
            setJMSReplyToFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSReplyTo", "(Ljavax/jms/Destination;)V", false, false);
            getJMSDestinationFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.Destination), "getJMSDestination", "()Ljavax/jms/Destination;", false, false);
            setJMSDestinationFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSDestination", "(Ljavax/jms/Destination;)V", false, false);
            getJMSDeliveryModeFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getJMSDeliveryMode", "()I", false, false);
            setJMSDeliveryModeFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSDeliveryMode", "(I)V", false, false);
            // Z is Java boolean, paired with C# bool.
            getJMSRedeliveredFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "getJMSRedelivered", "()Z", false, false);
            setJMSRedeliveredFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSRedelivered", "(Z)V", false, false);
            getJMSTypeFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "getJMSType", "()Ljava/lang/String;", false, false);
            setJMSTypeFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSType", "(Ljava/lang/String;)V", false, false);
            getJMSExpirationFld_20 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "getJMSExpiration", "()J", false, false);
            setJMSExpirationFld_21 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSExpiration", "(J)V", false, false);
            getJMSPriorityFld_22 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getJMSPriority", "()I", false, false);
            setJMSPriorityFld_23 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setJMSPriority", "(I)V", false, false);
            clearPropertiesFld_24 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "clearProperties", "()V", false, false);
            // Parameters sit inside the parentheses and the return type after them:
            // (Ljava/lang/String;)Z takes a String property name and returns a boolean.
            propertyExistsFld_25 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "propertyExists", "(Ljava/lang/String;)Z", false, false);
            getBooleanPropertyFld_26 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "getBooleanProperty", "(Ljava/lang/String;)Z", false, false);
            getBytePropertyFld_27 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(byte), "getByteProperty", "(Ljava/lang/String;)B", false, false);
            getShortPropertyFld_28 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(short), "getShortProperty", "(Ljava/lang/String;)S", false, false);
            getIntPropertyFld_29 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getIntProperty", "(Ljava/lang/String;)I", false, false);
            getLongPropertyFld_30 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "getLongProperty", "(Ljava/lang/String;)J", false, false);
            // F here and D on the next line are 32-bit float and 64-bit double, the same widths as
            // C# float and double.
            getFloatPropertyFld_31 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(float), "getFloatProperty", "(Ljava/lang/String;)F", false, false);
            getDoublePropertyFld_32 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(double), "getDoubleProperty", "(Ljava/lang/String;)D", false, false);
            getStringPropertyFld_33 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "getStringProperty", "(Ljava/lang/String;)Ljava/lang/String;", false, false);
            // The lookup is typed as .NET object, so getObjectProperty hands back whatever the
            // bridge makes of the Java value and the caller must test or cast it.
            getObjectPropertyFld_34 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "getObjectProperty", "(Ljava/lang/String;)Ljava/lang/Object;", false, false);
            getPropertyNamesFld_35 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.util.Enumeration), "getPropertyNames", "()Ljava/util/Enumeration;", false, false);
            // Setters take two parameters, the property name then the value;
            // (Ljava/lang/String;Z)V reads as String, boolean, returning void, and the wrapper
            // methods add their arguments in that same order.
            setBooleanPropertyFld_36 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setBooleanProperty", "(Ljava/lang/String;Z)V", false, false);
            setBytePropertyFld_37 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setByteProperty", "(Ljava/lang/String;B)V", false, false);
            setShortPropertyFld_38 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setShortProperty", "(Ljava/lang/String;S)V", false, false);
            setIntPropertyFld_39 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setIntProperty", "(Ljava/lang/String;I)V", false, false);
            setLongPropertyFld_40 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setLongProperty", "(Ljava/lang/String;J)V", false, false);
            setFloatPropertyFld_41 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setFloatProperty", "(Ljava/lang/String;F)V", false, false);
            setDoublePropertyFld_42 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setDoubleProperty", "(Ljava/lang/String;D)V", false, false);
            setStringPropertyFld_43 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setStringProperty", "(Ljava/lang/String;Ljava/lang/String;)V", false, false);
            // Object here is java.lang.Object, so setObjectProperty accepts any .NET object and
            // leaves its conversion to the bridge.
            setObjectPropertyFld_44 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setObjectProperty", "(Ljava/lang/String;Ljava/lang/Object;)V", false, false);
            acknowledgeFld_45 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "acknowledge", "()V", false, false);
            // Last handle; a new proxied method needs its field declared below and its handle
            // built in this constructor, or the field stays null and the wrapper call throws
            // NullReferenceException.
            clearBodyFld_46 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "clearBody", "()V", false, false);
        }

        /// <summary>
        /// This constructor is for unmarshaling a JVM reference. It is not for general user code.
        /// </summary>
        public ObjectMessageImpl(Codemesh.JuggerNET.JNIHandle jobj) : base(jobj) {}

        /// <summary>
        /// Convenience static "cast" method.
        /// </summary>
        public static javax.jms.ObjectMessageImpl From(object proxy)
        {
            // Returns a new proxy when the Java object is an ObjectMessage and null otherwise; the
            // new proxy is built from the JObjectDuplicate handle, not the source proxy's own, and
            // an argument that is not a JavaProxy makes the cast throw InvalidCastException before
            // the type test runs.
            return _cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy)proxy)
                ? new javax.jms.ObjectMessageImpl(new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy)proxy).JObjectDuplicate))
                : null;
        }


        // > Proxied methods

        private static Codemesh.JuggerNET.JavaMethod setObjectFld_0;
        /// <summary>
        /// Sets the serializable object containing this message's data.
        /// The default value is null.
        /// </summary>
        /// <param name="object_">the message's data</param>
        public void setObject(java.io.Serializable object_)
        {
            // Passes typeof(java.io.Serializable), the parameter type named in the descriptor,
            // alongside the object; setJMSReplyTo and setJMSDestination follow the same pattern
            // for Destination.
            setObjectFld_0.CallVoid((Codemesh.JuggerNET.JavaProxy)this, object_, typeof(java.io.Serializable));
        }

        private static Codemesh.JuggerNET.JavaMethod getObjectFld_1;
        /// <summary>
        /// Gets the serializable object containing this message's data.
        /// The default value is null.
        /// </summary>
        /// <returns> The serializable object containing this message's
        /// data. It is up to the JMS provider to decide whether to pass
        /// objects "by value" or "by reference." For portable
        /// applications, it is better to assume "by value" behavior, and
        /// therefore any modifications to objects placed into an ObjectMessage
        /// will not change the original objects.
        /// </returns>
        public java.io.Serializable getObject()
        {
            // The bridge is given the expected Serializable type, and the result is then cast in
            // C#; a null result passes the cast unchanged, while a non-null one that does not
            // implement java.io.Serializable would throw InvalidCastException here.
            return (java.io.Serializable)getObjectFld_1.CallObject(this, typeof(java.io.Serializable), false);
        }
        private static Codemesh.JuggerNET.JavaMethod getJMSMessageIDFld_2;
        /// <summary>
        /// <P>A provider must assign "ID:" (as three characters) at the
        /// start of all message IDs.</P>
        ///
        /// <P>JMS providers are required to assign unique strings as
        /// JMS-defined message IDs. To help the developer recognize these
        /// values as having "special" JMS meaning, the characters "ID:"
        /// must appear at the start of all IDs, as shown by the default
        /// value.</P>
        ///
        /// <P>JMS providers must prefix all of their explicitly-represented
        /// JMS-defined message IDs with the characters "ID:" in their wire
        /// protocol. The ID: part of the JMS-defined ID is therefore
        /// optional. Clients that assign their own IDs must prefix the ID
        /// with "ID:". A provider must accept both the long and short form
        /// of a JMS-defined message ID.</P>
        /// </summary>
        public string getJMSMessageID()
        {
            // Reads the header from the Java message on each call, so after a send it returns
            // whatever ID the Java side then holds.
            return (string)getJMSMessageIDFld_2.CallString(this);
        }
        private static Codemesh.JuggerNET.JavaMethod setJMSMessageIDFld_3;

        /// <summary>
        /// <P>JMS Clients must ignore/override any assignment of values to
        /// this.</P>
        ///
        /// <P>If a client assigns any value to this field, it must be
        /// discarded/overriden by the send method at the time that a message
        /// is sent.</P>
        /// </summary>
        public void setJMSMessageID(string id)
        {
            // Forwards the string unchanged; the wrapper adds no ID: prefix and makes no check, so
            // the Java object receives exactly what is passed.
            setJMSMessageIDFld_3.CallVoid((Codemesh.JuggerNET.JavaProxy)this, id);
        }
        private static Codemesh.JuggerNET.JavaMethod getJMSTimestampFld_4;

        /// <summary>
        /// Gets the JMS Message timestamp.
        ///
        /// <P>A provider must assign a timestamp value when a message is sent.
        /// </summary>
        public long getJMSTimestamp()
        {
            // Returns the raw 64-bit value the Java object holds; no unit or time-zone conversion
            // happens in .NET.
            return (long)getJMSTimestampFld_4.CallLong(this);
        }
        private static Codemesh.JuggerNET.JavaMethod setJMSTimestampFld_5;

        /// <summary>
        /// Writes the timestamp straight to the Java message; since the provider assigns a
        /// timestamp at send time, a value set here before sending may be replaced.
        /// </summary>
        public void setJMSTimestamp(long timestamp)
        {
            setJMSTimestampFld_5.CallVoid((Codemesh.JuggerNET.JavaProxy)this, timestamp);
        }
        private static Codemesh.JuggerNET.JavaMethod getJMSCorrelationIDAsBytesFld_6;

        /// <summary>
        /// Gets the correlation ID as an array of bytes for the JMS message.
        ///
        /// @return The correlation ID of a message as an array of bytes.
        /// </summary>
        public Codemesh.JuggerNET.byteArray getJMSCorrelationIDAsBytes()
        {
            // Chooses a call path by the handle's IsLeafType flag: when set, the call yields a raw
            // JNI reference that is wrapped by hand; otherwise the bridge builds the byteArray
            // proxy itself.
            if (getJMSCorrelationIDAsBytesFld_6.IsLeafType)
            {
                // The raw result is converted through IntPtr to a long, so a null Java reference
                // appears as 0.
                long handle = (long)(IntPtr)getJMSCorrelationIDAsBytesFld_6.CallObject((Codemesh.JuggerNET.JavaProxy)this);
                // Zero means Java returned null, so the method returns null rather than wrapping
                // an empty reference; any nonzero handle h becomes new byteArray(new
                // JNIHandle(h)).
                return handle == 0L ? null : new Codemesh.JuggerNET.byteArray(new Codemesh.JuggerNET.JNIHandle(handle));
            }
            // Non-leaf path: passes the expected .NET type and the false flag and lets the bridge
            // build the byteArray.
            return (Codemesh.JuggerNET.byteArray)getJMSCorrelationIDAsBytesFld_6.CallObject((Codemesh.JuggerNET.JavaProxy)this, typeof(Codemesh.JuggerNET.byteArray), false);
        }
        private static Codemesh.JuggerNET.JavaMethod setJMSCorrelationIDAsBytesFld_7;

        /// <summary>
        /// Sets the correlation ID as an array of bytes for the JMS message.
        ///
        /// @param correlationID The correlation ID of a message as an array
        /// of bytes.
        /// </summary>
        public void setJMSCorrelationIDAsBytes(Codemesh.JuggerNET.byteArray correlationID)
        {
            // The byteArray goes to Java as the single [B argument named in the descriptor; unlike
            // setObject, no parameter type is passed alongside it.
            setJMSCorrelationIDAsBytesFld_7.CallVoid((Codemesh.JuggerNET.JavaProxy)this, correlationID);
        }
        private static Codemesh.JuggerNET.JavaMethod setJMSCorrelationIDFld_8;

        /// <summary>
        /// Sets the correlation ID for the message.
        ///
        /// <P>This method is used to link one message with another. A typical
        /// use is to link a response message with its request message.
        ///
        /// <P>JMSCorrelationID can hold one of the following:
        /// <UL>
        /// <LI>A provider-specific message ID
        /// <LI>An application-specific String
        /// <LI>A provider-native byte[] value
        /// </UL>
        /// <P>Since each message sent by a JMS provider is assigned a message
        /// ID value, it is convenient to link messages via message ID. All
        /// message ID values must start with the 'ID:' prefix.
        ///
        /// <P>In some cases, an application (made up of several clients) needs
        /// to use an application-specific value for linking messages. For
        /// instance, an application may use JMSCorrelationID to hold a value
        /// referencing some external information. Application-specified
        /// values must not start with the 'ID:' prefix; this is reserved
        /// for JMS provider message ID values.
        ///
        /// @param correlationID The message ID of a message being referred to
        /// @exception JMSException if the JMS provider fails to set the
        /// correlation ID because internal error.
        /// </summary>
        public void setJMSCorrelationID(string correlationID)
        {
            // Forwards the string as is; the rule that application values must not start with ID:
            // is not checked here, so keeping it is up to the caller.
            setJMSCorrelationIDFld_8.CallVoid((Codemesh.JuggerNET.JavaProxy)this, correlationID);
        }
        private static Codemesh.JuggerNET.JavaMethod getJMSCorrelationIDFld_9;

        /// <summary>
        /// Gets the correlation ID for the message.
        ///
        /// This method is used to return correlation ID values that
        /// are either provider-specific message IDs or application-
        /// specific Strings.
        ///
        /// return The correlation ID of a message as a String. An application
        /// and a JMS provider may use a provider-native byte[] value
        /// as the correlation ID value. To avoid any possibility of a String
        /// collision, JMS clients should set and get provider-native
        /// correlation ID values using getJMSCorrelationIDAsBytes and
        /// setJMSCorrelationIDAsBytes.
        ///
        /// @exception JMSException if the JMS provider fails to get the
        /// correlation ID because internal error.
        /// </summary>
        public string getJMSCorrelationID()
        {
            // Always goes through the String-returning Java method; a correlation ID stored as
            // bytes is read with getJMSCorrelationIDAsBytes instead.
            return (string)getJMSCorrelationIDFld_9.CallString(this);
        }
        private static Codemesh.JuggerNET.JavaMethod getJMSReplyToFld_10;

        /// <summary>
        /// Gets the Destination object that this message should be replied to.
        ///
        /// @return JMSReplyTo the Destination where a reply to this
        /// message should be sent.
        /// </summary>
        public javax.jms.Destination getJMSReplyTo()
        {
            // The result is cast to the Destination interface; a null result passes the cast,
            // while a non-null value that does not implement Destination would throw
            // InvalidCastException.
            return (javax.jms.Destination)getJMSReplyToFld_10.CallObject(this, typeof(javax.jms.Destination), false);
        }
        private static Codemesh.JuggerNET.JavaMethod setJMSReplyToFld_11;

        /// <summary>
        /// Sets the Destination object to which a response to this message
        /// should be sent.
        ///
        /// @param replyTo Destination to which to send a response to this
        /// message
        /// @exception JMSException if the JMS Provider fails to set the
        /// reply-to destination due to internal error.
        /// </summary>
        public void setJMSReplyTo(javax.jms.Destination replyTo)
        {
            // Like setObject, passes the declared interface type with the argument, matching the
            // Ljavax/jms/Destination; parameter in the descriptor.
            setJMSReplyToFld_11.CallVoid((Codemesh.JuggerNET.JavaProxy)this, replyTo, typeof(javax.jms.Destination));
        }
        private static Codemesh.JuggerNET.JavaMethod getJMSDestinationFld_12;

        /// <summary>
        /// Gets the Destination object for this message.
        ///
        /// The JMSDestination header field contains the destination to which the
        /// message is being sent.
        ///
        /// <P>When a message is sent, this field is ignored.
        /// After completion of the send or publish method, the field holds
        /// the destination specified by the method.
        ///
        /// <P>When a message is received, its JMSDestination value must be
        /// equivalent to the value assigned when it was sent.
        ///
        /// @return The destination of this message as a Destination
        /// object.
        /// </summary>
        public javax.jms.Destination getJMSDestination()
        {
            // Uses the same typed CallObject path as getJMSReplyTo, so the same cast rule applies
            // to the returned Destination.
            return (javax.jms.Destination)getJMSDestinationFld_12.CallObject(this, typeof(javax.jms.Destination), false);
        }
        private static Codemesh.JuggerNET.JavaMethod setJMSDestinationFld_13;

        /// <summary>
        /// This method is for use by the JMS provider only.
        /// </summary>
        public void setJMSDestination(javax.jms.Destination destination)
        {
            // The wrapper does not enforce the provider-only rule in its summary; any caller
            // holding the proxy reaches the Java setter.
            setJMSDestinationFld_13.CallVoid((Codemesh.JuggerNET.JavaProxy)this, destination, typeof(javax.jms.Destination));
        }
        private static Codemesh.JuggerNET.JavaMethod getJMSDeliveryModeFld_14;

        /// <summary>
        /// Returns the raw int from the Java header; this class defines no delivery-mode constants,
        /// so callers compare against the JMS DeliveryMode values themselves.
        /// </summary>
        public int getJMSDeliveryMode()
        {
            return (int)getJMSDeliveryModeFld_14.CallInt(this);
        }
        private static Codemesh.JuggerNET.JavaMethod setJMSDeliveryModeFld_15;

        public void setJMSDeliveryMode(int deliveryMode)
        {
            // The int is passed unchecked; any value reaches the Java setter, which alone decides
            // whether it is valid.
            setJMSDeliveryModeFld_15.CallVoid((Codemesh.JuggerNET.JavaProxy)this, deliveryMode);
        }
        private static Codemesh.JuggerNET.JavaMethod getJMSRedeliveredFld_16;

        /// <summary>
        /// Reads the Java boolean header as a C# bool through CallBool.
        /// </summary>
        public bool getJMSRedelivered()
        {
            return (bool)getJMSRedeliveredFld_16.CallBool(this);
        }
        private static Codemesh.JuggerNET.JavaMethod setJMSRedeliveredFld_17;

        public void setJMSRedelivered(bool redelivered)
        {
            // Sets the flag on the Java message; within this class only getJMSRedelivered reads it
            // back.
            setJMSRedeliveredFld_17.CallVoid((Codemesh.JuggerNET.JavaProxy)this, redelivered);
        }

        private static Codemesh.JuggerNET.JavaMethod getJMSTypeFld_18;
        public string getJMSType()
        {
            // Returns the type header string from the Java message unchanged.
            return (string)getJMSTypeFld_18.CallString(this);
        }
        private static Codemesh.JuggerNET.JavaMethod setJMSTypeFld_19;

        public void setJMSType(string type)
        {
            // No null or content check is made here; the string goes to the Java setter as given.
            setJMSTypeFld_19.CallVoid((Codemesh.JuggerNET.JavaProxy)this, type);
        }
        private static Codemesh.JuggerNET.JavaMethod getJMSExpirationFld_20;

        public long getJMSExpiration()
        {
            // Returns the 64-bit expiration exactly as the Java header holds it, with no
            // conversion in .NET.
            return (long)getJMSExpirationFld_20.CallLong(this);
        }
        private static Codemesh.JuggerNET.JavaMethod setJMSExpirationFld_21;

        public void setJMSExpiration(long expiration)
        {
            // Writes the long straight to the Java header; no range or sign check happens here.
            setJMSExpirationFld_21.CallVoid((Codemesh.JuggerNET.JavaProxy)this, expiration);
        }
        private static Codemesh.JuggerNET.JavaMethod getJMSPriorityFld_22;

        public int getJMSPriority()
        {
            // Returns the priority int from the Java header.
            return (int)getJMSPriorityFld_22.CallInt(this);
        }
        private static Codemesh.JuggerNET.JavaMethod setJMSPriorityFld_23;

        public void setJMSPriority(int priority)
        {
            // No range check here: any int, for example 42, reaches the Java setter unchanged, and
            // only the Java side can reject it.
            setJMSPriorityFld_23.CallVoid((Codemesh.JuggerNET.JavaProxy)this, priority);
        }

        private static Codemesh.JuggerNET.JavaMethod clearPropertiesFld_24;
        /// <summary>
        /// Clears the message's properties. The message's header fields and
        /// body are not cleared.
        /// </summary>
        public void clearProperties()
        {
            // Affects what propertyExists, getPropertyNames and the typed property getters see;
            // the body set through setObject is left alone, and clearBody is its counterpart.
            clearPropertiesFld_24.CallVoid((Codemesh.JuggerNET.JavaProxy)this);
        }

        private static Codemesh.JuggerNET.JavaMethod propertyExistsFld_25;
        /// <summary>
        /// Lets a caller check a name before using a typed getter; those getters mostly return
        /// value types such as bool or int, which cannot be null, so they have no way to signal a
        /// missing property.
        /// </summary>
        public bool propertyExists(string name)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            // Argument buffer with one jvalue slot per Java parameter; here there is one, for the
            // name, filled by the single Add call below.
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[1];
            {
                // The using block disposes the argument list once the Java call returns or throws;
                // the return inside it still disposes after the result has been read.
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name))
                {
                    return (bool)propertyExistsFld_25.CallBool(this, _cmj_methodArgs);
                }
            }
        }

        private static Codemesh.JuggerNET.JavaMethod getBooleanPropertyFld_26;
        /// <summary>
        /// Same one-argument pattern as propertyExists: one slot holds the name and the Java
        /// boolean comes back as a C# bool.
        /// </summary>
        public bool getBooleanProperty(string name)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[1];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name))
                {
                    return (bool)getBooleanPropertyFld_26.CallBool(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod getBytePropertyFld_27;

        /// <summary>
        /// Reads through CallByte with the name as the only argument; any conversion between the
        /// stored property type and byte happens in the Java implementation, not here.
        /// </summary>
        public byte getByteProperty(string name)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[1];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name))
                {
                    return (byte)getBytePropertyFld_27.CallByte(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod getShortPropertyFld_28;

        /// <summary>
        /// Same pattern, returning a 16-bit short; the name is the only argument.
        /// </summary>
        public short getShortProperty(string name)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[1];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name))
                {
                    return (short)getShortPropertyFld_28.CallShort(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod getIntPropertyFld_29;

        /// <summary>
        /// Returns a 32-bit int through CallInt; .NET does no conversion of its own.
        /// </summary>
        public int getIntProperty(string name)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[1];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name))
                {
                    return (int)getIntPropertyFld_29.CallInt(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod getLongPropertyFld_30;

        /// <summary>
        /// Returns a 64-bit long through CallLong; a property stored as a smaller type is
        /// converted, if at all, on the Java side.
        /// </summary>
        public long getLongProperty(string name)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[1];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name))
                {
                    return (long)getLongPropertyFld_30.CallLong(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod getFloatPropertyFld_31;

        /// <summary>
        /// Returns a 32-bit float through CallFloat with the name as sole argument.
        /// </summary>
        public float getFloatProperty(string name)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[1];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name))
                {
                    return (float)getFloatPropertyFld_31.CallFloat(this, _cmj_methodArgs);
                }
            }
        }

        private static Codemesh.JuggerNET.JavaMethod getDoublePropertyFld_32;
        /// <summary>
        /// Returns a 64-bit double through CallDouble with the name as sole argument.
        /// </summary>
        public double getDoubleProperty(string name)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[1];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name))
                {
                    return (double)getDoublePropertyFld_32.CallDouble(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod getStringPropertyFld_33;

        /// <summary>
        /// Unlike the numeric getters, the result is a reference type, so a null string can come
        /// back.
        /// </summary>
        public string getStringProperty(string name)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[1];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name))
                {
                    return (string)getStringPropertyFld_33.CallString(this, _cmj_methodArgs);
                }
            }
        }

        private static Codemesh.JuggerNET.JavaMethod getObjectPropertyFld_34;

        /// <summary>
        /// Uses the typed CallObject path like getObject, with typeof(object) and the name buffer,
        /// so the result may be any bridged value and the caller must test or cast it.
        /// </summary>
        public object getObjectProperty(string name)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[1];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name))
                {
                    return (object)getObjectPropertyFld_34.CallObject(this, typeof(object), false, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod getPropertyNamesFld_35;

        /// <summary>
        /// Takes no arguments, so no jvalue buffer is built; the returned Enumeration proxy is read
        /// through the Java enumeration's own methods.
        /// </summary>
        public java.util.Enumeration getPropertyNames()
        {
            return (java.util.Enumeration)getPropertyNamesFld_35.CallObject(this, typeof(java.util.Enumeration), false);
        }
        private static Codemesh.JuggerNET.JavaMethod setBooleanPropertyFld_36;

        public void setBooleanProperty(string name, bool value)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            // Two slots, one per Java parameter: name and value.
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[2];
            {
                // Add(name) fills the first slot and Add(value) the second, matching the String,
                // boolean order in the descriptor; swapping them would send the value where Java
                // expects the name.
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name).Add(value))
                {
                    setBooleanPropertyFld_36.CallVoid(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod setBytePropertyFld_37;

        /// <summary>
        /// Same two-slot pattern as setBooleanProperty, with the byte value in the second slot.
        /// </summary>
        public void setByteProperty(string name, byte value)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[2];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name).Add(value))
                {
                    setBytePropertyFld_37.CallVoid(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod setShortPropertyFld_38;

        /// <summary>
        /// Same two-slot pattern, carrying a 16-bit short as the value.
        /// </summary>
        public void setShortProperty(string name, short value)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[2];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name).Add(value))
                {
                    setShortPropertyFld_38.CallVoid(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod setIntPropertyFld_39;

        /// <summary>
        /// Same two-slot pattern, carrying a 32-bit int as the value.
        /// </summary>
        public void setIntProperty(string name, int value)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[2];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name).Add(value))
                {
                    setIntPropertyFld_39.CallVoid(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod setLongPropertyFld_40;
        /// <summary>
        /// Same pattern with a 64-bit long; the J in the descriptor keeps the full width.
        /// </summary>
        public void setLongProperty(string name, long value)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[2];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name).Add(value))
                {
                    setLongPropertyFld_40.CallVoid(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod setFloatPropertyFld_41;

        /// <summary>
        /// Same pattern with a 32-bit float value.
        /// </summary>
        public void setFloatProperty(string name, float value)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[2];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name).Add(value))
                {
                    setFloatPropertyFld_41.CallVoid(this, _cmj_methodArgs);
                }
            }
        }

        private static Codemesh.JuggerNET.JavaMethod setDoublePropertyFld_42;
        /// <summary>
        /// Same pattern with a 64-bit double value.
        /// </summary>
        public void setDoubleProperty(string name, double value)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[2];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name).Add(value))
                {
                    setDoublePropertyFld_42.CallVoid(this, _cmj_methodArgs);
                }
            }
        }

        private static Codemesh.JuggerNET.JavaMethod setStringPropertyFld_43;
        /// <summary>
        /// Both slots hold strings, name first and value second; no null check is made on either.
        /// </summary>
        public void setStringProperty(string name, string value)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[2];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name).Add(value))
                {
                    setStringPropertyFld_43.CallVoid(this, _cmj_methodArgs);
                }
            }
        }
        private static Codemesh.JuggerNET.JavaMethod setObjectPropertyFld_44;

        /// <summary>
        /// The value goes in as .NET object, and its conversion to java.lang.Object is left
        /// entirely to the bridge.
        /// </summary>
        public void setObjectProperty(string name, object value)
        {
            Codemesh.JuggerNET.JavaMethodArguments _cmj_methodArgs;
            Codemesh.JuggerNET.jvalue[] _cmj_methodVargs = new Codemesh.JuggerNET.jvalue[2];
            {
                using (_cmj_methodArgs = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_methodVargs).Add(name).Add(value))
                {
                    setObjectPropertyFld_44.CallVoid(this, _cmj_methodArgs);
                }
            }
        }

        private static Codemesh.JuggerNET.JavaMethod acknowledgeFld_45;
        /// <summary>
        /// Acknowledges all consumed messages of the session of this
        /// consumed message.
        /// </summary>
        public void acknowledge()
        {
            // Forwards with no arguments; whether it has any effect depends on the acknowledgement
            // mode of the Java session, which this class does not read.
            acknowledgeFld_45.CallVoid((Codemesh.JuggerNET.JavaProxy)this);
        }
        private static Codemesh.JuggerNET.JavaMethod clearBodyFld_46;

        /// <summary>
        /// Clears out the message body. The message's header values and
        /// property entries are not cleared.
        /// </summary>
        public void clearBody()
        {
            // Counterpart of clearProperties: after it, getObject reads the emptied Java body, so
            // an object set earlier through setObject is gone from the message.
            clearBodyFld_46.CallVoid((Codemesh.JuggerNET.JavaProxy)this);
        }
    }
}
