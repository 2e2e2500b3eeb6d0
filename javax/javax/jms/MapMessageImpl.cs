/*
 * Wraps a Java map message object so .NET code can read and write named typed entries in its body,
 * read and set its standard headers and properties, and acknowledge or clear it. The static
 * constructor runs once, before the type is first used. It binds the Java class, then binds each
 * Java method by name and JNI descriptor into static fields that every instance shares. Each
 * instance method packs its arguments, invokes the matching bound method on the Java object this
 * proxy wraps, and returns the result as the .NET type named at binding time. Instances come
 * either from a raw JNI handle or from From, which checks the Java type first.
 */
using Codemesh.JuggerNET;
using System;

namespace javax.jms {
//*****************************************************
//
//  C L A S S   M A P M E S S A G E I M P L
//
//*****************************************************
/// <summary>
///  MapMessageImpl
/// </summary>
///
[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
public class MapMessageImpl : JuggerNETProxyObject,MapMessage,Message{


//*****************************************************
//  L I B _ I N I T
//*****************************************************
   ///<Summary>
   /// <para>Registers this proxy type and its methods with JuggerNET.</para>
   ///</Summary>
   ///
   static MapMessageImpl(){

      // The class binding must come first because every JavaMethod below is created against it.
      // Moved later, those constructors would receive a null class. RegisterClass links the
      // slash-form Java type name to the MapMessage interface and to this proxy type.
      _cmj_theClass = JavaClass.RegisterClass("javax/jms/MapMessage",typeof(MapMessage),typeof(MapMessageImpl),null);

      // Descriptors use the JNI form "(arguments)return". Here that means one java.lang.String
      // argument and a Z result, which is a Java boolean. That is why the .NET return type given
      // is Boolean.
      getBooleanFld_0 = new JavaMethod(
         _cmj_theClass,typeof(Boolean),"getBoolean","(Ljava/lang/String;)Z",false, false);

      // B in a descriptor is a Java byte, which is signed. The .NET Byte chosen here is unsigned,
      // so values read back are shown in the unsigned range.
      getByteFld_1 = new JavaMethod(
         _cmj_theClass,typeof(Byte),"getByte","(Ljava/lang/String;)B",false, false);

      // S is the JNI code for a 16-bit Java short, matched by Int16. The argument part is the same
      // single String key used by every body getter.
      getShortFld_2 = new JavaMethod(
         _cmj_theClass,typeof(Int16),"getShort","(Ljava/lang/String;)S",false, false);

      // C is a Java char, a 16-bit UTF-16 unit, the same width as the .NET Char bound here.
      getCharFld_3 = new JavaMethod(
         _cmj_theClass,typeof(Char),"getChar","(Ljava/lang/String;)C",false, false);

      getIntFld_4 = new JavaMethod(
         _cmj_theClass,typeof(Int32),"getInt","(Ljava/lang/String;)I",false, false);

      // J is the JNI code for a 64-bit Java long, bound to Int64. JNI uses J because L already
      // starts object types.
      getLongFld_5 = new JavaMethod(
         _cmj_theClass,typeof(Int64),"getLong","(Ljava/lang/String;)J",false, false);

      // F is a 32-bit Java float, which corresponds to .NET Single, not Double.
      getFloatFld_6 = new JavaMethod(
         _cmj_theClass,typeof(Single),"getFloat","(Ljava/lang/String;)F",false, false);

      // D is a 64-bit Java double, bound to Double.
      getDoubleFld_7 = new JavaMethod(
         _cmj_theClass,typeof(Double),"getDouble","(Ljava/lang/String;)D",false, false);

      // An object type is written as L, the slash-separated class name and a closing semicolon.
      // Here both the argument and the result are java.lang.String, and the result maps to
      // System.String.
      getStringFld_8 = new JavaMethod(
         _cmj_theClass,typeof(System.String),"getString","(Ljava/lang/String;)Ljava/lang/String;",false, false);

      // [B is a Java byte array. Its .NET side is the byteArray proxy type rather than byte[],
      // which is why getBytes returns byteArray and needs the special result handling further
      // down.
      getBytesFld_9 = new JavaMethod(
         _cmj_theClass,typeof(byteArray),"getBytes","(Ljava/lang/String;)[B",false, false);

      // The result is java.lang.Object, bound to .NET Object. The concrete type of what getObject
      // hands back is therefore known only at call time.
      getObjectFld_10 = new JavaMethod(
         _cmj_theClass,typeof(Object),"getObject","(Ljava/lang/String;)Ljava/lang/Object;",false, false);

      // The empty parentheses mean no arguments. This is the only body method that needs no key,
      // and it returns a java.util.Enumeration proxy.
      getMapNamesFld_11 = new JavaMethod(
         _cmj_theClass,typeof(java.util.Enumeration),"getMapNames","()Ljava/util/Enumeration;",false, false);

      // Setter descriptors list the key and then the value type, and end with V for void to match
      // typeof(void). Here the value is a Z boolean.
      setBooleanFld_12 = new JavaMethod(
         _cmj_theClass,typeof(void),"setBoolean","(Ljava/lang/String;Z)V",false, false);

      // Key then a B byte value. The .NET Byte passed in is unsigned while the Java parameter is
      // signed.
      setByteFld_13 = new JavaMethod(
         _cmj_theClass,typeof(void),"setByte","(Ljava/lang/String;B)V",false, false);

      // Key then an S short value.
      setShortFld_14 = new JavaMethod(
         _cmj_theClass,typeof(void),"setShort","(Ljava/lang/String;S)V",false, false);

      // Key then a C char value.
      setCharFld_15 = new JavaMethod(
         _cmj_theClass,typeof(void),"setChar","(Ljava/lang/String;C)V",false, false);

      setIntFld_16 = new JavaMethod(
         _cmj_theClass,typeof(void),"setInt","(Ljava/lang/String;I)V",false, false);

      // Key then a J long value.
      setLongFld_17 = new JavaMethod(
         _cmj_theClass,typeof(void),"setLong","(Ljava/lang/String;J)V",false, false);

      // Key then an F float value.
      setFloatFld_18 = new JavaMethod(
         _cmj_theClass,typeof(void),"setFloat","(Ljava/lang/String;F)V",false, false);

      // Key then a D double value.
      setDoubleFld_19 = new JavaMethod(
         _cmj_theClass,typeof(void),"setDouble","(Ljava/lang/String;D)V",false, false);

      // Both parameters are java.lang.String: the first is the key and the second is the value.
      setStringFld_20 = new JavaMethod(
         _cmj_theClass,typeof(void),"setString","(Ljava/lang/String;Ljava/lang/String;)V",false, false);

      // This is the first of two setBytes bindings. It takes the key and a whole [B byte array.
      setBytesFld_21 = new JavaMethod(
         _cmj_theClass,typeof(void),"setBytes","(Ljava/lang/String;[B)V",false, false);

      setBytesFld_22 = new JavaMethod(
         _cmj_theClass,typeof(void),"setBytes","(Ljava/lang/String;[BII)V",false, false);

      // The value parameter is java.lang.Object, so setObject accepts any .NET value the argument
      // packing can convert.
      setObjectFld_23 = new JavaMethod(
         _cmj_theClass,typeof(void),"setObject","(Ljava/lang/String;Ljava/lang/Object;)V",false, false);

      // This has the same shape as getBoolean, a String key and a Z result. It differs from
      // getBoolean only in the Java method name.
      itemExistsFld_24 = new JavaMethod(
         _cmj_theClass,typeof(Boolean),"itemExists","(Ljava/lang/String;)Z",false, false);

      // The header accessors from here through priority take no key. Getters use an empty argument
      // list, and this one returns a String.
      getJMSMessageIDFld_25 = new JavaMethod(
         _cmj_theClass,typeof(System.String),"getJMSMessageID","()Ljava/lang/String;",false, false);

      // Takes one String and returns void. It pairs with the getter bound just above.
      setJMSMessageIDFld_26 = new JavaMethod(
         _cmj_theClass,typeof(void),"setJMSMessageID","(Ljava/lang/String;)V",false, false);

      // The timestamp travels as a J long in both directions.
      getJMSTimestampFld_27 = new JavaMethod(
         _cmj_theClass,typeof(Int64),"getJMSTimestamp","()J",false, false);

      // Takes one J long argument and returns void.
      setJMSTimestampFld_28 = new JavaMethod(
         _cmj_theClass,typeof(void),"setJMSTimestamp","(J)V",false, false);

      // Returns a [B byte array with no arguments. It gets the same leaf-type handling as
      // getBytes.
      getJMSCorrelationIDAsBytesFld_29 = new JavaMethod(
         _cmj_theClass,typeof(byteArray),"getJMSCorrelationIDAsBytes","()[B",false, false);

      // Takes the correlation value as a [B byte array.
      setJMSCorrelationIDAsBytesFld_30 = new JavaMethod(
         _cmj_theClass,typeof(void),"setJMSCorrelationIDAsBytes","([B)V",false, false);

      // The String form of the correlation setter is a separate Java method from the byte-array
      // form above, so each has its own binding.
      setJMSCorrelationIDFld_31 = new JavaMethod(
         _cmj_theClass,typeof(void),"setJMSCorrelationID","(Ljava/lang/String;)V",false, false);

      // The String form of the correlation getter.
      getJMSCorrelationIDFld_32 = new JavaMethod(
         _cmj_theClass,typeof(System.String),"getJMSCorrelationID","()Ljava/lang/String;",false, false);

      // Returns a javax.jms.Destination, bound to the Destination proxy type.
      getJMSReplyToFld_33 = new JavaMethod(
         _cmj_theClass,typeof(Destination),"getJMSReplyTo","()Ljavax/jms/Destination;",false, false);

      // Takes a Destination argument. The matching C# method also passes this type explicitly at
      // call time.
      setJMSReplyToFld_34 = new JavaMethod(
         _cmj_theClass,typeof(void),"setJMSReplyTo","(Ljavax/jms/Destination;)V",false, false);

      // Same descriptor shape as the reply-to getter, but for the destination header.
      getJMSDestinationFld_35 = new JavaMethod(
         _cmj_theClass,typeof(Destination),"getJMSDestination","()Ljavax/jms/Destination;",false, false);

      // Takes a Destination argument and returns void.
      setJMSDestinationFld_36 = new JavaMethod(
         _cmj_theClass,typeof(void),"setJMSDestination","(Ljavax/jms/Destination;)V",false, false);

      getJMSDeliveryModeFld_37 = new JavaMethod(
         _cmj_theClass,typeof(Int32),"getJMSDeliveryMode","()I",false, false);

      setJMSDeliveryModeFld_38 = new JavaMethod(
         _cmj_theClass,typeof(void),"setJMSDeliveryMode","(I)V",false, false);

      // The redelivered flag is a Z boolean.
      getJMSRedeliveredFld_39 = new JavaMethod(
         _cmj_theClass,typeof(Boolean),"getJMSRedelivered","()Z",false, false);

      // Takes one Z argument.
      setJMSRedeliveredFld_40 = new JavaMethod(
         _cmj_theClass,typeof(void),"setJMSRedelivered","(Z)V",false, false);

      // The type header is a String.
      getJMSTypeFld_41 = new JavaMethod(
         _cmj_theClass,typeof(System.String),"getJMSType","()Ljava/lang/String;",false, false);

      // Takes one String argument.
      setJMSTypeFld_42 = new JavaMethod(
         _cmj_theClass,typeof(void),"setJMSType","(Ljava/lang/String;)V",false, false);

      // The expiration is a J long.
      getJMSExpirationFld_43 = new JavaMethod(
         _cmj_theClass,typeof(Int64),"getJMSExpiration","()J",false, false);

      // Takes one J long argument.
      setJMSExpirationFld_44 = new JavaMethod(
         _cmj_theClass,typeof(void),"setJMSExpiration","(J)V",false, false);

      getJMSPriorityFld_45 = new JavaMethod(
         _cmj_theClass,typeof(Int32),"getJMSPriority","()I",false, false);

      setJMSPriorityFld_46 = new JavaMethod(
         _cmj_theClass,typeof(void),"setJMSPriority","(I)V",false, false);

      // Takes no arguments and returns nothing, so the C# wrapper passes only the target.
      clearPropertiesFld_47 = new JavaMethod(
         _cmj_theClass,typeof(void),"clearProperties","()V",false, false);

      // Checks whether a property is present, using the same String-to-Z shape as itemExists.
      propertyExistsFld_48 = new JavaMethod(
         _cmj_theClass,typeof(Boolean),"propertyExists","(Ljava/lang/String;)Z",false, false);

      // The property getters mirror the body getters but carry a Property suffix. Unlike the body
      // set, no char variant is bound among them.
      getBooleanPropertyFld_49 = new JavaMethod(
         _cmj_theClass,typeof(Boolean),"getBooleanProperty","(Ljava/lang/String;)Z",false, false);

      // Returns a B byte property as .NET Byte.
      getBytePropertyFld_50 = new JavaMethod(
         _cmj_theClass,typeof(Byte),"getByteProperty","(Ljava/lang/String;)B",false, false);

      // Returns an S short property as Int16.
      getShortPropertyFld_51 = new JavaMethod(
         _cmj_theClass,typeof(Int16),"getShortProperty","(Ljava/lang/String;)S",false, false);

      getIntPropertyFld_52 = new JavaMethod(
         _cmj_theClass,typeof(Int32),"getIntProperty","(Ljava/lang/String;)I",false, false);

      // Returns a J long property as Int64.
      getLongPropertyFld_53 = new JavaMethod(
         _cmj_theClass,typeof(Int64),"getLongProperty","(Ljava/lang/String;)J",false, false);

      // Returns an F float property as Single.
      getFloatPropertyFld_54 = new JavaMethod(
         _cmj_theClass,typeof(Single),"getFloatProperty","(Ljava/lang/String;)F",false, false);

      // Returns a D double property as Double.
      getDoublePropertyFld_55 = new JavaMethod(
         _cmj_theClass,typeof(Double),"getDoubleProperty","(Ljava/lang/String;)D",false, false);

      // Returns a String property.
      getStringPropertyFld_56 = new JavaMethod(
         _cmj_theClass,typeof(System.String),"getStringProperty","(Ljava/lang/String;)Ljava/lang/String;",false, false);

      // Returns a java.lang.Object property as .NET Object.
      getObjectPropertyFld_57 = new JavaMethod(
         _cmj_theClass,typeof(Object),"getObjectProperty","(Ljava/lang/String;)Ljava/lang/Object;",false, false);

      // Takes no key and returns an Enumeration of property names.
      getPropertyNamesFld_58 = new JavaMethod(
         _cmj_theClass,typeof(java.util.Enumeration),"getPropertyNames","()Ljava/util/Enumeration;",false, false);

      // The property setters follow the body setter layout: key, then value, then V.
      setBooleanPropertyFld_59 = new JavaMethod(
         _cmj_theClass,typeof(void),"setBooleanProperty","(Ljava/lang/String;Z)V",false, false);

      // Property key then a B byte value.
      setBytePropertyFld_60 = new JavaMethod(
         _cmj_theClass,typeof(void),"setByteProperty","(Ljava/lang/String;B)V",false, false);

      // Property key then an S short value.
      setShortPropertyFld_61 = new JavaMethod(
         _cmj_theClass,typeof(void),"setShortProperty","(Ljava/lang/String;S)V",false, false);

      setIntPropertyFld_62 = new JavaMethod(
         _cmj_theClass,typeof(void),"setIntProperty","(Ljava/lang/String;I)V",false, false);

      // Property key then a J long value.
      setLongPropertyFld_63 = new JavaMethod(
         _cmj_theClass,typeof(void),"setLongProperty","(Ljava/lang/String;J)V",false, false);

      // Property key then an F float value.
      setFloatPropertyFld_64 = new JavaMethod(
         _cmj_theClass,typeof(void),"setFloatProperty","(Ljava/lang/String;F)V",false, false);

      // Property key then a D double value.
      setDoublePropertyFld_65 = new JavaMethod(
         _cmj_theClass,typeof(void),"setDoubleProperty","(Ljava/lang/String;D)V",false, false);

      // Property key then a String value.
      setStringPropertyFld_66 = new JavaMethod(
         _cmj_theClass,typeof(void),"setStringProperty","(Ljava/lang/String;Ljava/lang/String;)V",false, false);

      // Property key then a java.lang.Object value.
      setObjectPropertyFld_67 = new JavaMethod(
         _cmj_theClass,typeof(void),"setObjectProperty","(Ljava/lang/String;Ljava/lang/Object;)V",false, false);

      // Takes no arguments and returns void.
      acknowledgeFld_68 = new JavaMethod(
         _cmj_theClass,typeof(void),"acknowledge","()V",false, false);

      // This is the last binding. Every static field must be assigned by the end of this
      // constructor, because instance methods use them without null checks.
      clearBodyFld_69 = new JavaMethod(
         _cmj_theClass,typeof(void),"clearBody","()V",false, false);

   }//lib_init



//*****************************************************
//  J U G G E R N E T   G E N E R A T E D   C O D E
//*****************************************************

   ///<summary>
   ///  <para>Creates a new MapMessageImpl from a JNI object reference. This
   ///  constructor is used by JuggerNET when it needs to wrap a JNI object.</para>
   ///</summary>
   ///<param name="jobj">
   ///  <para>The JNI object reference to wrap.</para>
   ///</param>
   ///
   public MapMessageImpl(JNIHandle jobj):
      base(jobj){
   }//new

   ///<summary>
   ///  <para>Convenience method to test proxy validity and create proxy from object.</para>
   ///</summary>
   ///<param name="proxy">
   ///  <para>Proxy object to wrap in new proxy and return.</para>
   ///</param>
   ///<returns>
   ///  <para>A proxy of the required type if proxy is valid, else returns null.</para>
   ///</returns>
   ///
   public static MapMessageImpl From(object proxy){
      // The argument is cast to JavaProxy before the type test, so passing an object that is not a
      // JavaProxy throws InvalidCastException rather than returning null. When the test passes,
      // the new proxy is built around a new JNIHandle made from the source's JObjectDuplicate
      // value. The result is therefore a separate instance from the argument.
      if (_cmj_theClass.IsTypeOf((JavaProxy)proxy))
         return new MapMessageImpl(new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));
      // Returned when the wrapped Java object is not of the registered type, so callers must check
      // for null before using the result.
      return null;
   }//From



   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>boolean</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getBoolean(System.String name)">Maps to the getBoolean method.</seealso>
   ///
   public bool getBoolean(System.String name){
      // The argument buffer is sized to exactly the number of Add calls that follow: one slot, for
      // the key.
      jvalue[] jargs = new jvalue[1];
      // The using block disposes margs after the call returns or throws, so the per-call argument
      // holder is released on both paths. The return inside the block still runs the disposal
      // first.
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallBool matches the Z result code of the descriptor bound in the static constructor,
         // and the call runs against the Java object this proxy wraps.
         return getBooleanFld_0.CallBool((JavaProxy)this,margs);
      }
   }//public bool getBoolean(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>byte</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getByte(System.String name)">Maps to the getByte method.</seealso>
   ///
   public byte getByte(System.String name){
      // This follows the same one-key pattern as getBoolean.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallByte matches the B result code. The value comes back as an unsigned .NET byte.
         return getByteFld_1.CallByte((JavaProxy)this,margs);
      }
   }//public byte getByte(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>short</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getShort(System.String name)">Maps to the getShort method.</seealso>
   ///
   public short getShort(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallShort matches the S result code.
         return getShortFld_2.CallShort((JavaProxy)this,margs);
      }
   }//public short getShort(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>char</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getChar(System.String name)">Maps to the getChar method.</seealso>
   ///
   public char getChar(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallChar matches the C result code. A Java char and a .NET char have the same 16-bit
         // width.
         return getCharFld_3.CallChar((JavaProxy)this,margs);
      }
   }//public char getChar(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>int</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getInt(System.String name)">Maps to the getInt method.</seealso>
   ///
   public int getInt(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         return getIntFld_4.CallInt((JavaProxy)this,margs);
      }
   }//public int getInt(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>long</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getLong(System.String name)">Maps to the getLong method.</seealso>
   ///
   public long getLong(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallLong matches the J result code.
         return getLongFld_5.CallLong((JavaProxy)this,margs);
      }
   }//public long getLong(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>float</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getFloat(System.String name)">Maps to the getFloat method.</seealso>
   ///
   public float getFloat(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallFloat matches the F result code.
         return getFloatFld_6.CallFloat((JavaProxy)this,margs);
      }
   }//public float getFloat(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>double</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getDouble(System.String name)">Maps to the getDouble method.</seealso>
   ///
   public double getDouble(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallDouble matches the D result code.
         return getDoubleFld_7.CallDouble((JavaProxy)this,margs);
      }
   }//public double getDouble(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>String</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getString(System.String name)">Maps to the getString method.</seealso>
   ///
   public System.String getString(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallString matches the String result, and the value is returned without a cast.
         return getStringFld_8.CallString((JavaProxy)this,margs);
      }
   }//public System.String getString(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>byte[]</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getBytes(System.String name)">Maps to the getBytes method.</seealso>
   ///
   public byteArray getBytes(System.String name){
      // The argument setup is the same as the other getters. The result path below differs because
      // the return type is a byte-array proxy.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // There are two result paths. When the bound method reports IsLeafType, the raw reference
         // comes back and is wrapped here. Otherwise the typed CallObject overload builds the
         // byteArray from the requested type.
         if (getBytesFld_9.IsLeafType){
            // The untyped CallObject result is unboxed as IntPtr and widened to long, so it can be
            // compared with zero and handed to JNIHandle.
            long _cmj_output = (long)(System.IntPtr)getBytesFld_9.CallObject((JavaProxy)this,margs);
            // A zero handle yields null. Any nonzero value is wrapped in a new JNIHandle and then
            // in a new byteArray, so each call returns a fresh proxy.
            return (_cmj_output == 0) ? null : new byteArray(new JNIHandle(_cmj_output));
         }return (byteArray)getBytesFld_9.CallObject((JavaProxy)this,typeof(byteArray),false,margs);
      }
   }//public byteArray getBytes(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>Object</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getObject(System.String name)">Maps to the getObject method.</seealso>
   ///
   public object getObject(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // The requested type is object, so the caller receives whatever .NET value the bridge
         // produces and must cast it.
         return getObjectFld_10.CallObject((JavaProxy)this,typeof(object),false,margs);
      }
   }//public object getObject(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>Enumeration</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getMapNames()">Maps to the getMapNames method.</seealso>
   ///
   public java.util.Enumeration getMapNames(){
      // There are no arguments, so no buffer or using block is needed. The typed CallObject result
      // is cast to the Enumeration proxy type requested.
      return (java.util.Enumeration)getMapNamesFld_11.CallObject((JavaProxy)this,typeof(java.util.Enumeration),false);
   }//public java.util.Enumeration getMapNames()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setBoolean(System.String name, bool value)">Maps to the setBoolean method.</seealso>
   ///
   public void setBoolean(System.String name, bool value){
      // Two slots are filled in descriptor order, key then value. Swapping the Add calls would no
      // longer match the (String, Z) parameter order.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // CallVoid matches the V result code, so nothing is returned.
         setBooleanFld_12.CallVoid((JavaProxy)this,margs);
      }
   }//public void setBoolean(System.String name, bool value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setByte(System.String name, byte value)">Maps to the setByte method.</seealso>
   ///
   public void setByte(System.String name, byte value){
      // Two slots: the key, then the byte value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the B-value setter.
         setByteFld_13.CallVoid((JavaProxy)this,margs);
      }
   }//public void setByte(System.String name, byte value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setShort(System.String name, short value)">Maps to the setShort method.</seealso>
   ///
   public void setShort(System.String name, short value){
      // Two slots: the key, then the short value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the S-value setter.
         setShortFld_14.CallVoid((JavaProxy)this,margs);
      }
   }//public void setShort(System.String name, short value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setChar(System.String name, char value)">Maps to the setChar method.</seealso>
   ///
   public void setChar(System.String name, char value){
      // Two slots: the key, then the char value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the C-value setter.
         setCharFld_15.CallVoid((JavaProxy)this,margs);
      }
   }//public void setChar(System.String name, char value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setInt(System.String name, int value)">Maps to the setInt method.</seealso>
   ///
   public void setInt(System.String name, int value){
      // Two slots: the key, then the int value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the I-value setter.
         setIntFld_16.CallVoid((JavaProxy)this,margs);
      }
   }//public void setInt(System.String name, int value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setLong(System.String name, long value)">Maps to the setLong method.</seealso>
   ///
   public void setLong(System.String name, long value){
      // Two slots: the key, then the long value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the J-value setter.
         setLongFld_17.CallVoid((JavaProxy)this,margs);
      }
   }//public void setLong(System.String name, long value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setFloat(System.String name, float value)">Maps to the setFloat method.</seealso>
   ///
   public void setFloat(System.String name, float value){
      // Two slots: the key, then the float value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the F-value setter.
         setFloatFld_18.CallVoid((JavaProxy)this,margs);
      }
   }//public void setFloat(System.String name, float value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setDouble(System.String name, double value)">Maps to the setDouble method.</seealso>
   ///
   public void setDouble(System.String name, double value){
      // Two slots: the key, then the double value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the D-value setter.
         setDoubleFld_19.CallVoid((JavaProxy)this,margs);
      }
   }//public void setDouble(System.String name, double value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setString(System.String name, System.String value)">Maps to the setString method.</seealso>
   ///
   public void setString(System.String name, System.String value){
      // Two slots: the key, then the String value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the two-String setter.
         setStringFld_20.CallVoid((JavaProxy)this,margs);
      }
   }//public void setString(System.String name, System.String value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setBytes(System.String name, byteArray value)">Maps to the setBytes method.</seealso>
   ///
   public void setBytes(System.String name, byteArray value){
      // Two slots: the key, then the byteArray proxy.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This uses the whole-array binding, setBytesFld_21, not the ranged one.
         setBytesFld_21.CallVoid((JavaProxy)this,margs);
      }
   }//public void setBytes(System.String name, byteArray value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<param name="offset">
   ///</param>
   ///<param name="length">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setBytes(System.String name, byteArray value, int offset, int length)">Maps to the setBytes method.</seealso>
   ///
   public void setBytes(System.String name, byteArray value, int offset, int length){
      // Four slots are filled in descriptor order: key, array, offset, length. This method does no
      // range checking of its own on offset or length.
      jvalue[] jargs = new jvalue[4];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value).Add(offset).Add(length)){
         // This uses the ranged binding, setBytesFld_22. Calling the two-argument field with four
         // packed arguments would not match its descriptor.
         setBytesFld_22.CallVoid((JavaProxy)this,margs);
      }
   }//public void setBytes(System.String name, byteArray value, int offset, int length)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setObject(System.String name, object value)">Maps to the setObject method.</seealso>
   ///
   public void setObject(System.String name, object value){
      // Two slots: the key, then an arbitrary .NET object.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // How the object value is packed is decided by the Add overload chosen for its static
         // type, which is object.
         setObjectFld_23.CallVoid((JavaProxy)this,margs);
      }
   }//public void setObject(System.String name, object value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>bool</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.itemExists(System.String name)">Maps to the itemExists method.</seealso>
   ///
   public bool itemExists(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallBool matches the Z result of itemExists.
         return itemExistsFld_24.CallBool((JavaProxy)this,margs);
      }
   }//public bool itemExists(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>String</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getJMSMessageID()">Maps to the getJMSMessageID method.</seealso>
   ///
   public System.String getJMSMessageID(){
      // The header getters pass only the target and no JavaMethodArguments. The result of
      // CallString is cast to System.String.
      return (System.String)getJMSMessageIDFld_25.CallString((JavaProxy)this);
   }//public System.String getJMSMessageID()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="id">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setJMSMessageID(System.String id)">Maps to the setJMSMessageID method.</seealso>
   ///
   public void setJMSMessageID(System.String id){
      // The single argument is passed straight to CallVoid instead of being packed through a using
      // block, unlike the body setters.
      setJMSMessageIDFld_26.CallVoid((JavaProxy)this,id);
   }//public void setJMSMessageID(System.String id)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>long</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getJMSTimestamp()">Maps to the getJMSTimestamp method.</seealso>
   ///
   public long getJMSTimestamp(){
      // CallLong with only the target returns the J-typed timestamp.
      return getJMSTimestampFld_27.CallLong((JavaProxy)this);
   }//public long getJMSTimestamp()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="timestamp">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setJMSTimestamp(long timestamp)">Maps to the setJMSTimestamp method.</seealso>
   ///
   public void setJMSTimestamp(long timestamp){
      // The long is passed directly as the only argument.
      setJMSTimestampFld_28.CallVoid((JavaProxy)this,timestamp);
   }//public void setJMSTimestamp(long timestamp)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>byte[]</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getJMSCorrelationIDAsBytes()">Maps to the getJMSCorrelationIDAsBytes method.</seealso>
   ///
   public byteArray getJMSCorrelationIDAsBytes(){
      // This has the same leaf-type branching as getBytes, but with no arguments.
      if (getJMSCorrelationIDAsBytesFld_29.IsLeafType){
         // The raw result is unboxed as IntPtr and widened to long for the zero test.
         long _cmj_output = (long)(System.IntPtr)getJMSCorrelationIDAsBytesFld_29.CallObject((JavaProxy)this);
         // Zero becomes null. Otherwise a new byteArray wraps a new JNIHandle around the value.
         return (_cmj_output == 0) ? null : new byteArray(new JNIHandle(_cmj_output));
      }return (byteArray)getJMSCorrelationIDAsBytesFld_29.CallObject((JavaProxy)this,typeof(byteArray),false);
   }//public byteArray getJMSCorrelationIDAsBytes()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="correlationID">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setJMSCorrelationIDAsBytes(byteArray correlationID)">Maps to the setJMSCorrelationIDAsBytes method.</seealso>
   ///
   public void setJMSCorrelationIDAsBytes(byteArray correlationID){
      // The byteArray proxy is passed directly as the single argument.
      setJMSCorrelationIDAsBytesFld_30.CallVoid((JavaProxy)this,correlationID);
   }//public void setJMSCorrelationIDAsBytes(byteArray correlationID)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="correlationID">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setJMSCorrelationID(System.String correlationID)">Maps to the setJMSCorrelationID method.</seealso>
   ///
   public void setJMSCorrelationID(System.String correlationID){
      // The String correlation value is passed directly. This is a separate Java method from the
      // byte-array setter.
      setJMSCorrelationIDFld_31.CallVoid((JavaProxy)this,correlationID);
   }//public void setJMSCorrelationID(System.String correlationID)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>String</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getJMSCorrelationID()">Maps to the getJMSCorrelationID method.</seealso>
   ///
   public System.String getJMSCorrelationID(){
      // The String result is cast to System.String.
      return (System.String)getJMSCorrelationIDFld_32.CallString((JavaProxy)this);
   }//public System.String getJMSCorrelationID()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>Destination</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getJMSReplyTo()">Maps to the getJMSReplyTo method.</seealso>
   ///
   public Destination getJMSReplyTo(){
      // Destination is the requested type, and the result is cast to it.
      return (Destination)getJMSReplyToFld_33.CallObject((JavaProxy)this,typeof(Destination),false);
   }//public Destination getJMSReplyTo()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="replyTo">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setJMSReplyTo(Destination replyTo)">Maps to the setJMSReplyTo method.</seealso>
   ///
   public void setJMSReplyTo(Destination replyTo){
      // The argument is upcast to System.Object and paired with typeof(Destination), so the
      // declared parameter type goes along with the value. This still holds when replyTo is null.
      setJMSReplyToFld_34.CallVoid((JavaProxy)this,(System.Object)replyTo,typeof(Destination));
   }//public void setJMSReplyTo(Destination replyTo)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>Destination</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getJMSDestination()">Maps to the getJMSDestination method.</seealso>
   ///
   public Destination getJMSDestination(){
      // Destination is the requested type, as in getJMSReplyTo.
      return (Destination)getJMSDestinationFld_35.CallObject((JavaProxy)this,typeof(Destination),false);
   }//public Destination getJMSDestination()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="destination">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setJMSDestination(Destination destination)">Maps to the setJMSDestination method.</seealso>
   ///
   public void setJMSDestination(Destination destination){
      // The declared Destination type is passed alongside the value, as in setJMSReplyTo.
      setJMSDestinationFld_36.CallVoid((JavaProxy)this,(System.Object)destination,typeof(Destination));
   }//public void setJMSDestination(Destination destination)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>int</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getJMSDeliveryMode()">Maps to the getJMSDeliveryMode method.</seealso>
   ///
   public int getJMSDeliveryMode(){
      // CallInt with only the target returns the delivery mode.
      return getJMSDeliveryModeFld_37.CallInt((JavaProxy)this);
   }//public int getJMSDeliveryMode()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="deliveryMode">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setJMSDeliveryMode(int deliveryMode)">Maps to the setJMSDeliveryMode method.</seealso>
   ///
   public void setJMSDeliveryMode(int deliveryMode){
      // The int is passed directly as the only argument.
      setJMSDeliveryModeFld_38.CallVoid((JavaProxy)this,deliveryMode);
   }//public void setJMSDeliveryMode(int deliveryMode)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>bool</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getJMSRedelivered()">Maps to the getJMSRedelivered method.</seealso>
   ///
   public bool getJMSRedelivered(){
      // CallBool with only the target returns the redelivered flag.
      return getJMSRedeliveredFld_39.CallBool((JavaProxy)this);
   }//public bool getJMSRedelivered()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="redelivered">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setJMSRedelivered(bool redelivered)">Maps to the setJMSRedelivered method.</seealso>
   ///
   public void setJMSRedelivered(bool redelivered){
      // The bool is passed directly as the only argument.
      setJMSRedeliveredFld_40.CallVoid((JavaProxy)this,redelivered);
   }//public void setJMSRedelivered(bool redelivered)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>String</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getJMSType()">Maps to the getJMSType method.</seealso>
   ///
   public System.String getJMSType(){
      // The String result is cast to System.String.
      return (System.String)getJMSTypeFld_41.CallString((JavaProxy)this);
   }//public System.String getJMSType()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="type">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setJMSType(System.String type)">Maps to the setJMSType method.</seealso>
   ///
   public void setJMSType(System.String type){
      // The String is passed directly as the only argument.
      setJMSTypeFld_42.CallVoid((JavaProxy)this,type);
   }//public void setJMSType(System.String type)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>long</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getJMSExpiration()">Maps to the getJMSExpiration method.</seealso>
   ///
   public long getJMSExpiration(){
      // CallLong with only the target returns the expiration.
      return getJMSExpirationFld_43.CallLong((JavaProxy)this);
   }//public long getJMSExpiration()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="expiration">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setJMSExpiration(long expiration)">Maps to the setJMSExpiration method.</seealso>
   ///
   public void setJMSExpiration(long expiration){
      // The long is passed directly as the only argument.
      setJMSExpirationFld_44.CallVoid((JavaProxy)this,expiration);
   }//public void setJMSExpiration(long expiration)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>int</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getJMSPriority()">Maps to the getJMSPriority method.</seealso>
   ///
   public int getJMSPriority(){
      // CallInt with only the target returns the priority.
      return getJMSPriorityFld_45.CallInt((JavaProxy)this);
   }//public int getJMSPriority()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="priority">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setJMSPriority(int priority)">Maps to the setJMSPriority method.</seealso>
   ///
   public void setJMSPriority(int priority){
      // The int is passed directly as the only argument.
      setJMSPriorityFld_46.CallVoid((JavaProxy)this,priority);
   }//public void setJMSPriority(int priority)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<seealso cref="javax.jms.MapMessageImpl.clearProperties()">Maps to the clearProperties method.</seealso>
   ///
   public void clearProperties(){
      // There are no arguments and no result, so only the target is passed.
      clearPropertiesFld_47.CallVoid((JavaProxy)this);
   }//public void clearProperties()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>bool</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.propertyExists(System.String name)">Maps to the propertyExists method.</seealso>
   ///
   public bool propertyExists(System.String name){
      // This uses a one-slot key buffer, unlike the header methods.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallBool matches the Z result of propertyExists.
         return propertyExistsFld_48.CallBool((JavaProxy)this,margs);
      }
   }//public bool propertyExists(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>bool</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getBooleanProperty(System.String name)">Maps to the getBooleanProperty method.</seealso>
   ///
   public bool getBooleanProperty(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallBool matches the Z result.
         return getBooleanPropertyFld_49.CallBool((JavaProxy)this,margs);
      }
   }//public bool getBooleanProperty(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>byte</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getByteProperty(System.String name)">Maps to the getByteProperty method.</seealso>
   ///
   public byte getByteProperty(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallByte returns the value as an unsigned .NET byte.
         return getBytePropertyFld_50.CallByte((JavaProxy)this,margs);
      }
   }//public byte getByteProperty(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>short</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getShortProperty(System.String name)">Maps to the getShortProperty method.</seealso>
   ///
   public short getShortProperty(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallShort matches the S result.
         return getShortPropertyFld_51.CallShort((JavaProxy)this,margs);
      }
   }//public short getShortProperty(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>int</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getIntProperty(System.String name)">Maps to the getIntProperty method.</seealso>
   ///
   public int getIntProperty(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         return getIntPropertyFld_52.CallInt((JavaProxy)this,margs);
      }
   }//public int getIntProperty(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>long</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getLongProperty(System.String name)">Maps to the getLongProperty method.</seealso>
   ///
   public long getLongProperty(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallLong matches the J result.
         return getLongPropertyFld_53.CallLong((JavaProxy)this,margs);
      }
   }//public long getLongProperty(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>float</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getFloatProperty(System.String name)">Maps to the getFloatProperty method.</seealso>
   ///
   public float getFloatProperty(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallFloat matches the F result.
         return getFloatPropertyFld_54.CallFloat((JavaProxy)this,margs);
      }
   }//public float getFloatProperty(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>double</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getDoubleProperty(System.String name)">Maps to the getDoubleProperty method.</seealso>
   ///
   public double getDoubleProperty(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallDouble matches the D result.
         return getDoublePropertyFld_55.CallDouble((JavaProxy)this,margs);
      }
   }//public double getDoubleProperty(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>String</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getStringProperty(System.String name)">Maps to the getStringProperty method.</seealso>
   ///
   public System.String getStringProperty(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // CallString matches the String result.
         return getStringPropertyFld_56.CallString((JavaProxy)this,margs);
      }
   }//public System.String getStringProperty(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<returns>
   ///<para>Object</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getObjectProperty(System.String name)">Maps to the getObjectProperty method.</seealso>
   ///
   public object getObjectProperty(System.String name){
      // This follows the one-key pattern, with a single slot.
      jvalue[] jargs = new jvalue[1];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name)){
         // The requested type is object, so the caller must cast the returned value.
         return getObjectPropertyFld_57.CallObject((JavaProxy)this,typeof(object),false,margs);
      }
   }//public object getObjectProperty(System.String name)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<returns>
   ///<para>Enumeration</para>
   ///</returns>
   ///<seealso cref="javax.jms.MapMessageImpl.getPropertyNames()">Maps to the getPropertyNames method.</seealso>
   ///
   public java.util.Enumeration getPropertyNames(){
      // There are no arguments. The result is cast to the requested Enumeration proxy.
      return (java.util.Enumeration)getPropertyNamesFld_58.CallObject((JavaProxy)this,typeof(java.util.Enumeration),false);
   }//public java.util.Enumeration getPropertyNames()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setBooleanProperty(System.String name, bool value)">Maps to the setBooleanProperty method.</seealso>
   ///
   public void setBooleanProperty(System.String name, bool value){
      // Two slots, key then value, in descriptor order.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the Z-value property setter.
         setBooleanPropertyFld_59.CallVoid((JavaProxy)this,margs);
      }
   }//public void setBooleanProperty(System.String name, bool value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setByteProperty(System.String name, byte value)">Maps to the setByteProperty method.</seealso>
   ///
   public void setByteProperty(System.String name, byte value){
      // Two slots: the key, then the byte value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the B-value property setter.
         setBytePropertyFld_60.CallVoid((JavaProxy)this,margs);
      }
   }//public void setByteProperty(System.String name, byte value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setShortProperty(System.String name, short value)">Maps to the setShortProperty method.</seealso>
   ///
   public void setShortProperty(System.String name, short value){
      // Two slots: the key, then the short value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the S-value property setter.
         setShortPropertyFld_61.CallVoid((JavaProxy)this,margs);
      }
   }//public void setShortProperty(System.String name, short value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setIntProperty(System.String name, int value)">Maps to the setIntProperty method.</seealso>
   ///
   public void setIntProperty(System.String name, int value){
      // Two slots: the key, then the int value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the I-value property setter.
         setIntPropertyFld_62.CallVoid((JavaProxy)this,margs);
      }
   }//public void setIntProperty(System.String name, int value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setLongProperty(System.String name, long value)">Maps to the setLongProperty method.</seealso>
   ///
   public void setLongProperty(System.String name, long value){
      // Two slots: the key, then the long value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the J-value property setter.
         setLongPropertyFld_63.CallVoid((JavaProxy)this,margs);
      }
   }//public void setLongProperty(System.String name, long value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setFloatProperty(System.String name, float value)">Maps to the setFloatProperty method.</seealso>
   ///
   public void setFloatProperty(System.String name, float value){
      // Two slots: the key, then the float value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the F-value property setter.
         setFloatPropertyFld_64.CallVoid((JavaProxy)this,margs);
      }
   }//public void setFloatProperty(System.String name, float value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setDoubleProperty(System.String name, double value)">Maps to the setDoubleProperty method.</seealso>
   ///
   public void setDoubleProperty(System.String name, double value){
      // Two slots: the key, then the double value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the D-value property setter.
         setDoublePropertyFld_65.CallVoid((JavaProxy)this,margs);
      }
   }//public void setDoubleProperty(System.String name, double value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setStringProperty(System.String name, System.String value)">Maps to the setStringProperty method.</seealso>
   ///
   public void setStringProperty(System.String name, System.String value){
      // Two slots: the key, then the String value.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the two-String property setter.
         setStringPropertyFld_66.CallVoid((JavaProxy)this,margs);
      }
   }//public void setStringProperty(System.String name, System.String value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<param name="name">
   ///</param>
   ///<param name="value">
   ///</param>
   ///<seealso cref="javax.jms.MapMessageImpl.setObjectProperty(System.String name, object value)">Maps to the setObjectProperty method.</seealso>
   ///
   public void setObjectProperty(System.String name, object value){
      // Two slots: the key, then an arbitrary .NET object.
      jvalue[] jargs = new jvalue[2];
      using(JavaMethodArguments margs = new JavaMethodArguments(jargs).Add(name).Add(value)){
         // This is a void call bound to the Object-value property setter.
         setObjectPropertyFld_67.CallVoid((JavaProxy)this,margs);
      }
   }//public void setObjectProperty(System.String name, object value)


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<seealso cref="javax.jms.MapMessageImpl.acknowledge()">Maps to the acknowledge method.</seealso>
   ///
   public void acknowledge(){
      // There are no arguments and no result, so the whole effect happens on the wrapped Java
      // object.
      acknowledgeFld_68.CallVoid((JavaProxy)this);
   }//public void acknowledge()


   ///<summary>
   /// <para>Proxy Method</para>
   ///</summary>
   ///<seealso cref="javax.jms.MapMessageImpl.clearBody()">Maps to the clearBody method.</seealso>
   ///
   public void clearBody(){
      // There are no arguments and no result. Properties and headers are handled by separate
      // methods such as clearProperties.
      clearBodyFld_69.CallVoid((JavaProxy)this);
   }//public void clearBody()


   /// <summary>
   /// This is the class binding shared by all instances. It is assigned only in the static
   /// constructor, and both the method bindings and the type test in From depend on it.
   /// </summary>
   private static JavaClass _cmj_theClass;
   /// <summary>
   /// Each field below holds one bound Java method and is assigned only in the static constructor.
   /// The numeric suffix follows the order of binding there.
   /// </summary>
   private static JavaMethod getBooleanFld_0;
   private static JavaMethod getByteFld_1;
   private static JavaMethod getShortFld_2;
   private static JavaMethod getCharFld_3;
   private static JavaMethod getIntFld_4;
   private static JavaMethod getLongFld_5;
   private static JavaMethod getFloatFld_6;
   private static JavaMethod getDoubleFld_7;
   private static JavaMethod getStringFld_8;
   private static JavaMethod getBytesFld_9;
   private static JavaMethod getObjectFld_10;
   private static JavaMethod getMapNamesFld_11;
   private static JavaMethod setBooleanFld_12;
   private static JavaMethod setByteFld_13;
   private static JavaMethod setShortFld_14;
   private static JavaMethod setCharFld_15;
   private static JavaMethod setIntFld_16;
   private static JavaMethod setLongFld_17;
   private static JavaMethod setFloatFld_18;
   private static JavaMethod setDoubleFld_19;
   private static JavaMethod setStringFld_20;
   /// <summary>
   /// This field and the next are the two setBytes overloads. They are told apart only by their
   /// descriptors.
   /// </summary>
   private static JavaMethod setBytesFld_21;
   /// <summary>
   /// This is the ranged setBytes binding, used only by the four-argument overload.
   /// </summary>
   private static JavaMethod setBytesFld_22;
   private static JavaMethod setObjectFld_23;
   private static JavaMethod itemExistsFld_24;
   private static JavaMethod getJMSMessageIDFld_25;
   private static JavaMethod setJMSMessageIDFld_26;
   private static JavaMethod getJMSTimestampFld_27;
   private static JavaMethod setJMSTimestampFld_28;
   private static JavaMethod getJMSCorrelationIDAsBytesFld_29;
   private static JavaMethod setJMSCorrelationIDAsBytesFld_30;
   private static JavaMethod setJMSCorrelationIDFld_31;
   private static JavaMethod getJMSCorrelationIDFld_32;
   private static JavaMethod getJMSReplyToFld_33;
   private static JavaMethod setJMSReplyToFld_34;
   private static JavaMethod getJMSDestinationFld_35;
   private static JavaMethod setJMSDestinationFld_36;
   private static JavaMethod getJMSDeliveryModeFld_37;
   private static JavaMethod setJMSDeliveryModeFld_38;
   private static JavaMethod getJMSRedeliveredFld_39;
   private static JavaMethod setJMSRedeliveredFld_40;
   private static JavaMethod getJMSTypeFld_41;
   private static JavaMethod setJMSTypeFld_42;
   private static JavaMethod getJMSExpirationFld_43;
   private static JavaMethod setJMSExpirationFld_44;
   private static JavaMethod getJMSPriorityFld_45;
   private static JavaMethod setJMSPriorityFld_46;
   private static JavaMethod clearPropertiesFld_47;
   private static JavaMethod propertyExistsFld_48;
   private static JavaMethod getBooleanPropertyFld_49;
   private static JavaMethod getBytePropertyFld_50;
   private static JavaMethod getShortPropertyFld_51;
   private static JavaMethod getIntPropertyFld_52;
   private static JavaMethod getLongPropertyFld_53;
   private static JavaMethod getFloatPropertyFld_54;
   private static JavaMethod getDoublePropertyFld_55;
   private static JavaMethod getStringPropertyFld_56;
   private static JavaMethod getObjectPropertyFld_57;
   private static JavaMethod getPropertyNamesFld_58;
   private static JavaMethod setBooleanPropertyFld_59;
   private static JavaMethod setBytePropertyFld_60;
   private static JavaMethod setShortPropertyFld_61;
   private static JavaMethod setIntPropertyFld_62;
   private static JavaMethod setLongPropertyFld_63;
   private static JavaMethod setFloatPropertyFld_64;
   private static JavaMethod setDoublePropertyFld_65;
   private static JavaMethod setStringPropertyFld_66;
   private static JavaMethod setObjectPropertyFld_67;
   private static JavaMethod acknowledgeFld_68;
   /// <summary>
   /// This is the last binding, and it backs clearBody.
   /// </summary>
   private static JavaMethod clearBodyFld_69;

}//MapMessageImpl.cs
}
