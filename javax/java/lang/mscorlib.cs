/*
 * Exposes Java's java.lang.System, java.lang.reflect.AccessibleObject, java.io.IOException and
 * java.util.InvalidPropertiesFormatException to .NET callers as proxy classes. Each class's static
 * constructor registers the Java class by its slash-separated name. It then builds one descriptor
 * per Java member, pairing the member name with its JNI type signature, and every public member
 * forwards to the matching descriptor. Static members pass null as the call target and instance
 * members pass the proxy itself, while arguments travel either directly or through a jvalue array
 * filled in order. Object results come back either as raw handles wrapped by hand or as typed
 * proxies, and exception constructors store the new Java object's handle into the base proxy.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using Codemesh.JuggerNET.JNI;
namespace java.lang
{
/// <summary>
/// The Guid and ClassInterface attributes give the class a fixed COM identity and a dual class
/// interface built from its public members, so COM clients can reach it as well as .NET code.
/// </summary>
[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", 
	JavaName="java.lang.System")]
[Guid("a77cefa8-4e4b-4734-9a52-ff2784a96fba")]
[ClassInterface(ClassInterfaceType.AutoDual)]
public sealed class JavaSystem : Object {
	/// <summary>
	/// Handle to the registered Java class; every descriptor below is built against it, so it must
	/// be set before any of them.
	/// </summary>
	static JavaClass _cmj_theClass; 
	/// <summary>
	/// One descriptor per Java method; the numeric suffix is what tells apart entries that share a
	/// Java name, such as the two getProperty and the two getenv descriptors.
	/// </summary>
	static JavaMethod  setInFld_0, setOutFld_1, setErrFld_2, 
              inheritedChannelFld_3, setSecurityManagerFld_4, getSecurityManagerFld_5, 
              currentTimeMillisFld_6, nanoTimeFld_7, arraycopyFld_8, 
              identityHashCodeFld_9, getPropertiesFld_10, setPropertiesFld_11, 
              getPropertyFld_12, getPropertyFld_13, setPropertyFld_14, 
              clearPropertyFld_15, getenvFld_16, getenvFld_17, 
              exitFld_18, gcFld_19, runFinalizationFld_20, 
              runFinalizersOnExitFld_21, loadFld_22, loadLibraryFld_23, 
              mapLibraryNameFld_24; 
              
	/// <summary>
	/// Descriptors for the static fields in, out and err, read by the properties further down.
	/// </summary>
	static JavaField _cmj_in_, _cmj_out_, _cmj_err; 

	/// <summary>
	/// Runs once, before the first use of the class, and registration has to come first because
	/// every JavaMethod and JavaField takes _cmj_theClass; any exception thrown here reaches
	/// callers wrapped in a TypeInitializationException, and the type stays unusable for the rest
	/// of the process.
	/// </summary>
	static JavaSystem(){
	     _cmj_theClass = JavaClass.RegisterClass("java/lang/System", 
                typeof(JavaSystem)); 
             // The signature string is a JNI descriptor, with argument types in parentheses and
             // the return type after them: here one InputStream argument and V for void. The two
             // trailing flags mark the method as static and leave the other option off.
             setInFld_0 = new JavaMethod(_cmj_theClass, typeof(void),
                  "setIn", "(Ljava/io/InputStream;)V", 
		   /* static */ true, 
		   /* other */ false); 
             setOutFld_1 = new JavaMethod(_cmj_theClass, typeof(void),
                  "setOut", "(Ljava/io/PrintStream;)V", 
		   /* static */ true, 
		   /* other */ false); 
             setErrFld_2 = new JavaMethod(_cmj_theClass, typeof(void),
                  "setErr", "(Ljava/io/PrintStream;)V", 
		   /* static */ true, 
		   /* other */ false); 
             inheritedChannelFld_3 = new JavaMethod(_cmj_theClass, 
                  typeof(java.nio.channels.Channel),
                  "inheritedChannel", "()Ljava/nio/channels/Channel;", 
		   /* static */ true, 
		   /* other */ false); 
             setSecurityManagerFld_4 = new JavaMethod(_cmj_theClass, typeof(void),
                  "setSecurityManager", "(Ljava/lang/SecurityManager;)V", 
		   /* static */ true, 
		   /* other */ false); 
             getSecurityManagerFld_5 = new JavaMethod(_cmj_theClass, typeof(SecurityManager),
                  "getSecurityManager", "()Ljava/lang/SecurityManager;", 
		   /* static */ true, 
		   /* other */ false); 
             currentTimeMillisFld_6 = new JavaMethod(_cmj_theClass, typeof(long),
                  "currentTimeMillis", "()J", 
		   /* static */ true, 
		   /* other */ false); 
             nanoTimeFld_7 = new JavaMethod(_cmj_theClass, typeof(long),
                  "nanoTime", "()J", 
		   /* static */ true, 
		   /* other */ false); 
             // Worked descriptor: (Ljava/lang/Object;ILjava/lang/Object;II)V reads as Object, int,
             // Object, int, int, returning void. These are the same five arguments the arraycopy
             // wrapper adds, in the same order.
             arraycopyFld_8 = new JavaMethod(_cmj_theClass, typeof(void),
                  "arraycopy", "(Ljava/lang/Object;ILjava/lang/Object;II)V", 
		   /* static */ true, 
		   /* other */ false); 
             identityHashCodeFld_9 = new JavaMethod(_cmj_theClass, typeof(int),
                  "identityHashCode", "(Ljava/lang/Object;)I", 
		   /* static */ true, 
		   /* other */ false); 
             getPropertiesFld_10 = new JavaMethod(_cmj_theClass, 
                  typeof(java.util.Properties),
                  "getProperties", "()Ljava/util/Properties;", 
		   /* static */ true, 
		   /* other */ false); 
             setPropertiesFld_11 = new JavaMethod(_cmj_theClass, typeof(void),
                  "setProperties", "(Ljava/util/Properties;)V", 
		   /* static */ true, 
		   /* other */ false); 
             getPropertyFld_12 = new JavaMethod(_cmj_theClass, typeof(string),
                  "getProperty", "(Ljava/lang/String;)Ljava/lang/String;", 
		   /* static */ true, 
		   /* other */ false); 
             // Same Java name as getPropertyFld_12; only this two-String descriptor selects the
             // overload that also takes a default value.
             getPropertyFld_13 = new JavaMethod(_cmj_theClass, typeof(string),
                  "getProperty", 
                  "(Ljava/lang/String;Ljava/lang/String;)Ljava/lang/String;", 
		   /* static */ true, 
		   /* other */ false); 
             setPropertyFld_14 = new JavaMethod(_cmj_theClass, typeof(string),
                  "setProperty", 
                  "(Ljava/lang/String;Ljava/lang/String;)Ljava/lang/String;", 
		   /* static */ true, 
		   /* other */ false); 
             clearPropertyFld_15 = new JavaMethod(_cmj_theClass, typeof(string),
                  "clearProperty", 
                  "(Ljava/lang/String;)Ljava/lang/String;", 
		   /* static */ true, 
		   /* other */ false); 
             getenvFld_16 = new JavaMethod(_cmj_theClass, typeof(string),
                  "getenv", "(Ljava/lang/String;)Ljava/lang/String;", 
		   /* static */ true, 
		   /* other */ false); 
             // The no-argument getenv returns a java.util.Map, so its .NET return type differs
             // from the single-name getenv above even though the Java name is the same.
             getenvFld_17 = new JavaMethod(_cmj_theClass, typeof(java.util.Map),
                  "getenv", "()Ljava/util/Map;", 
		   /* static */ true, 
		   /* other */ false); 
             exitFld_18 = new JavaMethod(_cmj_theClass, typeof(void),
                  "exit", "(I)V", 
		   /* static */ true, 
		   /* other */ false); 
             gcFld_19 = new JavaMethod(_cmj_theClass, typeof(void),
                  "gc", "()V", 
		   /* static */ true, 
		   /* other */ false); 
             runFinalizationFld_20 = new JavaMethod(_cmj_theClass, typeof(void),
                  "runFinalization", "()V", 
		   /* static */ true, 
		   /* other */ false); 
             runFinalizersOnExitFld_21 = new JavaMethod(_cmj_theClass, typeof(void),
                  "runFinalizersOnExit", "(Z)V", 
		   /* static */ true, 
		   /* other */ false); 
             loadFld_22 = new JavaMethod(_cmj_theClass, typeof(void),
                  "load", "(Ljava/lang/String;)V", 
		   /* static */ true, 
		   /* other */ false); 
             loadLibraryFld_23 = new JavaMethod(_cmj_theClass, typeof(void),
                  "loadLibrary", "(Ljava/lang/String;)V", 
		   /* static */ true, 
		   /* other */ false); 
             mapLibraryNameFld_24 = new JavaMethod(_cmj_theClass, typeof(string),
                  "mapLibraryName", 
                  "(Ljava/lang/String;)Ljava/lang/String;", 
		   /* static */ true, 
		   /* other */ false); 
             // Fields use the same descriptor format without parentheses; both flags are set
             // because in, out and err are static and final on the Java side.
             _cmj_in_ = new JavaField(_cmj_theClass, typeof(java.io.InputStream),
                  "in", "Ljava/io/InputStream;", 
		   /* static */ true, 
		   /* final */ true); 
             _cmj_out_ = new JavaField(_cmj_theClass, typeof(java.io.PrintStream),
                  "out", "Ljava/io/PrintStream;", 
		   /* static */ true, 
		   /* final */ true); 
             _cmj_err = new JavaField(_cmj_theClass, typeof(java.io.PrintStream),
                  "err", "Ljava/io/PrintStream;", 
		   /* static */ true, 
		   /* final */ true); 
        }

	/// <summary>
	/// Wraps an existing Java reference handle without running any Java constructor.
	/// </summary>
	public JavaSystem(JNIHandle jobj) : base(jobj) {}

	// Static fields

        public static java.io.InputStream in_ {
            get {
		// Each get goes through the field descriptor and casts the result to InputStream; this
		// class keeps no copy of the value.
		java.io.InputStream jout_ = (java.io.InputStream)_cmj_in_.staticobjectValue;
		return jout_;
            }
        	}

        public static java.io.PrintStream out_ {
            get {
		java.io.PrintStream jout_ = (java.io.PrintStream)_cmj_out_.staticobjectValue;
		return jout_;
            }
        	}

        public static java.io.PrintStream err {
            get {
		java.io.PrintStream jout_ = (java.io.PrintStream)_cmj_err.staticobjectValue;
		return jout_;
            }
        	}

	// Methods
        
        public static void setIn(java.io.InputStream in_){
	   // Static call: null is the target, and the stream goes straight to CallVoid without a
	   // jvalue array.
	   setInFld_0.CallVoid(null, in_); 
	}
        
        
        public static void setOut(java.io.PrintStream out_){
	   setOutFld_1.CallVoid(null, out_); 
	}
        
        
        public static void setErr(java.io.PrintStream err){
	   setErrFld_2.CallVoid(null, err); 
	}
        
        
        public static java.nio.channels.Channel inheritedChannel(){
	   // The result is requested as a Channel proxy with the leaf flag off, then cast back to
	   // Channel.
	   java.nio.channels.Channel jout = 
              (java.nio.channels.Channel)inheritedChannelFld_3.CallObject(
              null, typeof(
                  java.nio.channels.Channel),
		  /* isLeafType */ false
	   ); 
	   return jout;
	}

        
        public static void setSecurityManager(SecurityManager s){
	   // Unlike the other setters, this routes through NativeInterface.SetSecurityManager together
	   // with the descriptor instead of calling CallVoid directly.
	   NativeInterface.SetSecurityManager(setSecurityManagerFld_4, s); 
	}
        
        
        public static SecurityManager getSecurityManager(){
	   // Two paths depending on the descriptor's IsLeafType. On the leaf path the call yields a
	   // raw reference widened to long: 0 stands for Java null and gives a .NET null, while a
	   // nonzero value such as 0x1234 becomes new SecurityManager(new JNIHandle(0x1234)). The
	   // other path asks for a SecurityManager-typed result and casts it.
	   if(getSecurityManagerFld_5.IsLeafType) {
              long _handle = (long)(IntPtr)getSecurityManagerFld_5.CallObject(null); 
              return (_handle == 0) ? 
                 null : new SecurityManager(new JNIHandle(_handle)); 
	   } else {
	      SecurityManager jout = 
                 (SecurityManager)getSecurityManagerFld_5.CallObject(null, typeof(SecurityManager), false);
	      return jout;
	   }
	}

        
        public static long currentTimeMillis(){
	   // The Java long arrives as a .NET long; both are 64-bit, so no narrowing happens.
	   long jout = currentTimeMillisFld_6.CallLong(null); 
	   return jout;
	}

        
        public static long nanoTime(){
	   // nanoTime values are only meaningful as the difference between two calls, such as end
	   // minus start.
	   long jout = nanoTimeFld_7.CallLong(null); 
	   return jout;
	}

        
        public static void arraycopy(object src, int srcPos, object dest, int destPos, int length){
	   // Five slots, one per Add below; the Add order must follow the descriptor. For example,
	   // arraycopy(a, 0, b, 2, 3) fills the slots with a, 0, b, 2, 3 and copies a[0..2] into
	   // b[2..4].
	   jvalue[] jvalues = new jvalue[5]; 
	   // The using block disposes the argument holder after the call, including when the Java call
	   // throws.
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(src)
.Add(srcPos).Add(dest)
.Add(destPos).Add(length)) {
	      arraycopyFld_8.CallVoid(null, jmas_);
	   }
        }

        
        public static int identityHashCode(object x){
	   jvalue[] jvalues = new jvalue[1]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(x)) {
	      int jout = identityHashCodeFld_9.CallInt(null, jmas_);
	      return jout;
	   }
        }

        
        public static java.util.Properties getProperties(){
	   // Same leaf and non-leaf split as getSecurityManager: a zero handle gives null, and any
	   // other handle is wrapped in a new Properties proxy.
	   if(getPropertiesFld_10.IsLeafType) {
              long _handle = (long)(IntPtr)getPropertiesFld_10.CallObject(null); 
              return (_handle == 0) ? 
                 null : new java.util.Properties(new JNIHandle(_handle)); 
	   } else {
	      java.util.Properties jout = 
                 (java.util.Properties)getPropertiesFld_10.CallObject(null, typeof(java.util.Properties), false);
	      return jout;
	   }
	}

        
        public static void setProperties(java.util.Properties props){
	   setPropertiesFld_11.CallVoid(null, props); 
	}
        
        
        public static string getProperty(string key){
	   jvalue[] jvalues = new jvalue[1]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(key)) {
	      string jout = getPropertyFld_12.CallString(null, jmas_);
	      return jout;
	   }
        }

        
        public static string getProperty(string key, string def){
	   // Two slots filled in the order key, then def, matching the two-String descriptor that
	   // selects this overload.
	   jvalue[] jvalues = new jvalue[2]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(key)
.Add(def)) {
	      string jout = getPropertyFld_13.CallString(null, jmas_);
	      return jout;
	   }
        }

        
        public static string setProperty(string key, string value){
	   jvalue[] jvalues = new jvalue[2]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(key)
.Add(value)) {
	      // Returns the value that was previously stored under key, as Java's setProperty does.
	      string jout = setPropertyFld_14.CallString(null, jmas_);
	      return jout;
	   }
        }

        
        public static string clearProperty(string key){
	   jvalue[] jvalues = new jvalue[1]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(key)) {
	      // Returns the value that was removed for key, as Java's clearProperty does.
	      string jout = clearPropertyFld_15.CallString(null, jmas_);
	      return jout;
	   }
        }

        
        public static string getenv(string name){
	   jvalue[] jvalues = new jvalue[1]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(name)) {
	      // Looks up one environment variable by name; the no-argument overload below returns the
	      // whole environment as a Map.
	      string jout = getenvFld_16.CallString(null, jmas_);
	      return jout;
	   }
        }

        
        public static java.util.Map getenv(){
	   java.util.Map jout = 
              (java.util.Map)getenvFld_17.CallObject(null, typeof(
                  java.util.Map),
		  /* isLeafType */ false
	   ); 
	   return jout;
	}

        
        public static void exit(int status){
	   // status is passed straight to CallVoid, without a jvalue array.
	   exitFld_18.CallVoid(null, status); 
	}
        
        
        public static void gc(){
	   gcFld_19.CallVoid(null); 
	}

        
        public static void runFinalization(){
	   runFinalizationFld_20.CallVoid(null); 
	}

        
        public static void runFinalizersOnExit(bool value){
	   // value is a .NET bool passed for the Java boolean parameter in the (Z)V descriptor.
	   runFinalizersOnExitFld_21.CallVoid(null, value); 
	}
        
        
        public static void load(string filename){
	   // load takes a full file path, while loadLibrary below takes a bare library name;
	   // mapLibraryName returns the platform-specific file name that a bare name maps to.
	   loadFld_22.CallVoid(null, filename); 
	}
        
        
        public static void loadLibrary(string libname){
	   loadLibraryFld_23.CallVoid(null, libname); 
	}
        
        
        public static string mapLibraryName(string libname){
	   jvalue[] jvalues = new jvalue[1]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(libname)) {
	      string jout = mapLibraryNameFld_24.CallString(null, jmas_);
	      return jout;
	   }
        }
    }

}




namespace java.lang.reflect
{
[JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", 
	JavaName="java.lang.reflect.AccessibleObject")]
[Guid("5fac039f-4e4b-4734-9a52-ff2784a96fba")]
[ClassInterface(ClassInterfaceType.AutoDual)]
public class AccessibleObject : Object, 
      AnnotatedElement {
	/// <summary>
	/// Each class keeps its own registered Java class and descriptors; nothing is shared with the
	/// System proxy above.
	/// </summary>
	static JavaClass _cmj_theClass; 
	static JavaMethod  setAccessibleFld_0, setAccessibleFld_1, isAccessibleFld_2, 
              getAnnotationFld_3, isAnnotationPresentFld_4, getAnnotationsFld_5, 
              getDeclaredAnnotationsFld_6; 
              

	/// <summary>
	/// Registers the class and then builds seven descriptors. Only the array form of setAccessible
	/// carries the static flag; the rest use the shorter constructor and are called with this as
	/// the target.
	/// </summary>
	static AccessibleObject(){
	     _cmj_theClass = JavaClass.RegisterClass("java/lang/reflect/AccessibleObject", 
                typeof(AccessibleObject)); 
             // The descriptor takes an AccessibleObject array and a boolean, matching the static
             // setAccessible wrapper.
             setAccessibleFld_0 = new JavaMethod(_cmj_theClass, typeof(void),
                  "setAccessible", 
                  "([Ljava/lang/reflect/AccessibleObject;Z)V", 
		   /* static */ true, 
		   /* other */ false); 
             setAccessibleFld_1 = new JavaMethod(_cmj_theClass, typeof(void),
                  "setAccessible", "(Z)V"); 
             isAccessibleFld_2 = new JavaMethod(_cmj_theClass, typeof(bool),
                  "isAccessible", "()Z"); 
             getAnnotationFld_3 = new JavaMethod(_cmj_theClass, 
                  typeof(java.lang.annotation.Annotation),
                  "getAnnotation", 
                  "(Ljava/lang/Class;)Ljava/lang/annotation/Annotation;"); 
             isAnnotationPresentFld_4 = new JavaMethod(_cmj_theClass, typeof(bool),
                  "isAnnotationPresent", "(Ljava/lang/Class;)Z"); 
             getAnnotationsFld_5 = new JavaMethod(_cmj_theClass, 
                  typeof(java.lang.annotation.AnnotationArray),
                  "getAnnotations", "()[Ljava/lang/annotation/Annotation;"); 
             getDeclaredAnnotationsFld_6 = new JavaMethod(_cmj_theClass, 
                  typeof(java.lang.annotation.AnnotationArray),
                  "getDeclaredAnnotations", "()[Ljava/lang/annotation/Annotation;"
		  ); 
        }

	public AccessibleObject(JNIHandle jobj) : base(jobj) {}

        
        /// <summary>
        /// Sets the flag on every element of the array in one Java call; the array proxy and the
        /// flag fill the two jvalue slots in that order.
        /// </summary>
        public static void setAccessible(
               AccessibleObjectArray array, bool flag){
	   jvalue[] jvalues = new jvalue[2]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(array)
.Add(flag)) {
	      setAccessibleFld_0.CallVoid(null, jmas_);
	   }
        }

        
        public void setAccessible(bool flag){
	   // Instance call: this is the target and flag is passed directly.
	   setAccessibleFld_1.CallVoid(this, flag); 
	}

        
        public bool isAccessible(){
	   bool jout = isAccessibleFld_2.CallBool(this); 
	   return jout;
	}

        
        public java.lang.annotation.Annotation getAnnotation(
               Class annotationClass){
	   jvalue[] jvalues = new jvalue[1]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(annotationClass)) {
	      // The result is requested as an Annotation proxy with the leaf flag off; the Class
	      // argument selects which annotation type to look for.
	      java.lang.annotation.Annotation jout = 
                 (java.lang.annotation.Annotation)getAnnotationFld_3.CallObject(
                 this, typeof(
                     java.lang.annotation.Annotation),
		     /* isLeafType */ false
		  , jmas_);
	      return jout;
	   }
        }

        
        public bool isAnnotationPresent(Class annotationClass){
	   jvalue[] jvalues = new jvalue[1]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(annotationClass)) {
	      bool jout = isAnnotationPresentFld_4.CallBool(this, jmas_);
	      return jout;
	   }
        }

        
        public java.lang.annotation.AnnotationArray getAnnotations(){
	   // Same handle-or-proxy split as the getters in System: a zero handle means no array and
	   // gives null, and any other handle is wrapped in a new AnnotationArray.
	   if(getAnnotationsFld_5.IsLeafType) {
              long _handle = (long)(IntPtr)getAnnotationsFld_5.CallObject(this); 
              return (_handle == 0) ? 
                 null : new java.lang.annotation.AnnotationArray(new JNIHandle(_handle)); 
	   } else {
	      java.lang.annotation.AnnotationArray jout = 
                 (java.lang.annotation.AnnotationArray)getAnnotationsFld_5.CallObject(this, typeof(java.lang.annotation.AnnotationArray), false);
	      return jout;
	   }
	}

        
        public java.lang.annotation.AnnotationArray getDeclaredAnnotations(){
	   // Differs from getAnnotations only in the Java method it reaches; the .NET path is
	   // identical.
	   if(getDeclaredAnnotationsFld_6.IsLeafType) {
              long _handle = (long)(IntPtr)getDeclaredAnnotationsFld_6.CallObject(this); 
              return (_handle == 0) ? 
                 null : new java.lang.annotation.AnnotationArray(new JNIHandle(_handle)); 
	   } else {
	      java.lang.annotation.AnnotationArray jout = 
                 (java.lang.annotation.AnnotationArray)getDeclaredAnnotationsFld_6.CallObject(this, typeof(java.lang.annotation.AnnotationArray), false);
	      return jout;
	   }
	}
    }

}




namespace java.io
{
[JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", 
	JavaName="java.io.IOException")]
[Guid("6152535e-4e4b-4734-9a52-ff2784a96fba")]
[ClassInterface(ClassInterfaceType.AutoDual)]
public class IOException : java.lang.Exception {
	static JavaClass _cmj_theClass; 
	static JavaMethod  IOExceptionFld_0, IOExceptionFld_1; 
              

	/// <summary>
	/// Both descriptors are named &lt;init&gt;, the JNI name for constructors; only their
	/// signatures tell the no-argument form from the String form.
	/// </summary>
	static IOException(){
	     _cmj_theClass = JavaClass.RegisterClass("java/io/IOException", 
                typeof(IOException)); 
             IOExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(IOException),
                  "<init>", "()V"); 
             IOExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(IOException),
                  "<init>", "(Ljava/lang/String;)V"); 
        }

	public IOException(JNIHandle jobj) : base(jobj) {}
        
        /// <summary>
        /// Starts with a null handle so the base proxy can be built, then runs the Java constructor
        /// and stores the returned reference in JObject; until that assignment, this proxy refers
        /// to no Java object.
        /// </summary>
        public IOException() : base(JNIHandle.NULL) {
           base.JObject = (long)(IntPtr)IOExceptionFld_0.CallObject(this); 
	}
        
        public IOException(string s) : base(JNIHandle.NULL) {
	   jvalue[] jvalues = new jvalue[1]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(s)) {
	      // The message s is the single argument, and the handle of the new Java object replaces
	      // the null one set by the base call.
	      base.JObject = (long)(IntPtr)IOExceptionFld_1.CallObject(this, jmas_);
}}
    }

}




namespace java.util
{
[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", 
	JavaName="java.util.InvalidPropertiesFormatException")]
[Guid("dbc76449-4e4b-4734-9a52-ff2784a96fba")]
[ClassInterface(ClassInterfaceType.AutoDual)]
public class InvalidPropertiesFormatException : java.io.IOException {
	static JavaClass _cmj_theClass; 
	static JavaMethod  InvalidPropertiesFormatExceptionFld_0, 
              InvalidPropertiesFormatExceptionFld_1; 
              

	/// <summary>
	/// Registers this exception class separately from IOException and builds its own two
	/// constructor descriptors.
	/// </summary>
	static InvalidPropertiesFormatException(){
	     _cmj_theClass = JavaClass.RegisterClass("java/util/InvalidPropertiesFormatException", 
                typeof(InvalidPropertiesFormatException)); 
             // Takes a Throwable cause; the second descriptor takes a String message instead.
             InvalidPropertiesFormatExceptionFld_0 = new JavaMethod(_cmj_theClass, 
                  typeof(InvalidPropertiesFormatException),
                  "<init>", "(Ljava/lang/Throwable;)V"); 
             InvalidPropertiesFormatExceptionFld_1 = new JavaMethod(_cmj_theClass, 
                  typeof(InvalidPropertiesFormatException),
                  "<init>", "(Ljava/lang/String;)V"); 
        }

	public InvalidPropertiesFormatException(JNIHandle jobj) : base(jobj) {}
        
        /// <summary>
        /// Same pattern as IOException: a null base handle first, then JObject is set from the Java
        /// constructor call, with the cause as its only argument.
        /// </summary>
        public InvalidPropertiesFormatException(java.lang.Throwable arg1) : base(JNIHandle.NULL) {
	   jvalue[] jvalues = new jvalue[1]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(arg1)) {
	      base.JObject = (long)(IntPtr)InvalidPropertiesFormatExceptionFld_0.CallObject(this, jmas_);
}}
        
        public InvalidPropertiesFormatException(string arg1) : base(JNIHandle.NULL) {
	   jvalue[] jvalues = new jvalue[1]; 
	   using(JavaMethodArguments jmas_ = new JavaMethodArguments(jvalues).Add(arg1)) {
	      // The string constructor follows the same steps but reaches the String descriptor, so
	      // arg1 becomes the exception's message rather than its cause.
	      base.JObject = (long)(IntPtr)InvalidPropertiesFormatExceptionFld_1.CallObject(this, jmas_);
}}
    }

}
