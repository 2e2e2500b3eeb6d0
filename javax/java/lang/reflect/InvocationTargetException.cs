/*
 * Wraps a Java java.lang.reflect.InvocationTargetException so .NET code can build one around a
 * Java Throwable and read back the wrapped cause through getTargetException. The static
 * constructor binds the Java constructors and methods once. The constructors create the Java
 * object and store its handle in base.JObject, and getTargetException then calls on that handle.
 */
namespace java.lang.reflect {
    using global::Codemesh.JuggerNET;
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    [global::System.Runtime.InteropServices.GuidAttribute("019397aa-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyTypeAttribute(IsLeafType = true, CodegenVersion = "3.3.13.2612", JavaName = "java.lang.reflect.InvocationTargetException")]
    public class
     InvocationTargetException
    : 
     Exception     
    { private static JavaClass _cmj_theClass; private static JavaMethod 
     InvocationTargetExceptionFld_0      ; private static JavaMethod 
     InvocationTargetExceptionFld_1      ; private static JavaMethod 
     getTargetExceptionFld_2      ; private static JavaMethod 
     getCauseFld_3       ;
    /// <summary>
    /// Registration under the JNI class name must come before the bindings below, which all depend
    /// on _cmj_theClass. A failure here makes every later use of the type throw
    /// TypeInitializationException.
    /// </summary>
    static InvocationTargetException() { _cmj_theClass = JavaClass.RegisterClass("java/lang/reflect/InvocationTargetException", typeof(InvocationTargetException)); 
     // The two <init> descriptors pick the Java constructor: (Ljava/lang/Throwable;)V takes only
     // the target, and (Ljava/lang/Throwable;Ljava/lang/String;)V also takes the message s, which
     // is added second to match the descriptor order.
     InvocationTargetExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(InvocationTargetException), "<init>", "(Ljava/lang/Throwable;)V", false , false)      ; InvocationTargetExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(InvocationTargetException), "<init>", "(Ljava/lang/Throwable;Ljava/lang/String;)V", false , false)      ; getTargetExceptionFld_2 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.Throwable), "getTargetException", "()Ljava/lang/Throwable;", false , false)      ; getCauseFld_3 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.Throwable), "getCause", "()Ljava/lang/Throwable;", false , false)       ; } public
     InvocationTargetException
       ( JNIHandle jobj) : base(jobj) {} public InvocationTargetException
       ( global::java.lang.Throwable          target    )             : base(JNIHandle.NULL)
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(target)) { base.JObject = (long) (global::System.IntPtr) InvocationTargetExceptionFld_0.CallObject(this, jArgs_1_1__);} 
              } public InvocationTargetException
       ( global::java.lang.Throwable          target    ,  string s    )             : base(JNIHandle.NULL)
               {  jvalue[] argsArray_1_0__ = new jvalue[2]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(target).Add(s)) { base.JObject = (long) (global::System.IntPtr) InvocationTargetExceptionFld_1.CallObject(this, jArgs_1_1__);} 
              }           public  global::java.lang.Throwable      getTargetException
              ()
                        {     if (getTargetExceptionFld_2.IsLeafType) {	   long jhandle = (long) (global::System.IntPtr) getTargetExceptionFld_2.CallObject(this);
	   // A zero handle means the Java cause is null, and the method returns null. Otherwise a
	   // fresh Throwable proxy wraps the handle, so this branch types the result exactly as
	   // Throwable, not as a more specific proxy type.
	   return (global::java.lang.Throwable) ((0 != jhandle) ? new global::java.lang.Throwable(new JNIHandle(jhandle)) : null);
 	}
	   else { return (global::java.lang.Throwable      ) getTargetExceptionFld_2.CallObject(this, typeof(global::java.lang.Throwable      ), false);
               } }
              }
}
