/*
 * Exposes a Java naming context to .NET by holding a handle to a Java javax.naming.InitialContext
 * object and forwarding every call to it across the bridge. The static constructor resolves the
 * Java class and one JavaMethod per Java overload once, and every instance shares those static
 * handles. A constructor then either wraps an existing JNI handle or creates the Java object and
 * stores its reference in base.JObject. Only after that can the instance methods run against it.
 * Each operation comes as a string-name overload and a Name-object overload, and Name arguments
 * are added with an explicit interface type so the bridge marshals them as javax.naming.Name.
 */
namespace javax.naming {
    using global::Codemesh.JuggerNET;
    /// <summary>
    /// JavaName ties this proxy to its Java class, and IsLeafType marks it as a leaf type for the
    /// bridge. The GUID and the AutoDual class interface expose the class to COM clients through a
    /// dual interface, so changing the GUID changes the class's COM identity.
    /// </summary>
    [JuggerNETProxyTypeAttribute(IsLeafType = true, CodegenVersion = "3.3.13.2612", JavaName = "javax.naming.InitialContext")]
    [global::System.Runtime.InteropServices.GuidAttribute("600c6692-4e4b-4734-9a52-ff2784a96fba")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    public class
     InitialContext
    : 
                java.lang.Object, 
     Context     
    { private static JavaClass _cmj_theClass; private static JavaMethod 
     InitialContextFld_0      ; private static JavaMethod 
     InitialContextFld_1      ; private static JavaMethod 
     lookupFld_2      ; private static JavaMethod 
     lookupFld_3      ; private static JavaMethod 
     bindFld_4      ; private static JavaMethod 
     bindFld_5      ; private static JavaMethod 
     rebindFld_6      ; private static JavaMethod 
     rebindFld_7      ; private static JavaMethod 
     unbindFld_8      ; private static JavaMethod 
     unbindFld_9      ; private static JavaMethod 
     renameFld_10      ; private static JavaMethod 
     renameFld_11      ; private static JavaMethod 
     listFld_12      ; private static JavaMethod 
     listFld_13      ; private static JavaMethod 
     listBindingsFld_14      ; private static JavaMethod 
     listBindingsFld_15      ; private static JavaMethod 
     destroySubcontextFld_16      ; private static JavaMethod 
     destroySubcontextFld_17      ; private static JavaMethod 
     createSubcontextFld_18      ; private static JavaMethod 
     createSubcontextFld_19      ; private static JavaMethod 
     lookupLinkFld_20      ; private static JavaMethod 
     lookupLinkFld_21      ; private static JavaMethod 
     getNameParserFld_22      ; private static JavaMethod 
     getNameParserFld_23      ; private static JavaMethod 
     composeNameFld_24      ; private static JavaMethod 
     composeNameFld_25      ; private static JavaMethod 
     addToEnvironmentFld_26      ; private static JavaMethod 
     removeFromEnvironmentFld_27      ; private static JavaMethod 
     getEnvironmentFld_28      ; private static JavaMethod 
     closeFld_29      ; private static JavaMethod 
     getNameInNamespaceFld_30       ;
    /// <summary>
    /// Runs once, before the first use of the type. The class is registered under its
    /// slash-separated JNI name and paired with the .NET type. That step must come first because
    /// every JavaMethod below is bound against _cmj_theClass. If registration or any binding
    /// throws, the type initializer fails and every later use of InitialContext throws
    /// TypeInitializationException. The numeric suffixes only tell overloads apart: lookupFld_2
    /// holds the String form and lookupFld_3 the Name form.
    /// </summary>
    static InitialContext() { _cmj_theClass = JavaClass.RegisterClass("javax/naming/InitialContext", typeof(InitialContext)); 
     // Each binding names the Java method and its JNI descriptor, and the descriptor picks the
     // overload. For example, lookup with (Ljava/lang/String;)Ljava/lang/Object; takes a String
     // and returns an Object, while the Ljavax/naming/Name; form takes a Name. <init> is the JVM
     // constructor name, and the typeof argument is the .NET type the result comes back as. In the
     // methods below, each jvalue array is sized to the argument count and each Add fills the next
     // slot in descriptor order. The using block disposes JavaMethodArguments after the call, even
     // when the call throws.
     InitialContextFld_0 = new JavaMethod(_cmj_theClass, typeof(InitialContext), "<init>", "()V", false , false)      ; InitialContextFld_1 = new JavaMethod(_cmj_theClass, typeof(InitialContext), "<init>", "(Ljava/util/Hashtable;)V", false , false)      ; lookupFld_2 = new JavaMethod(_cmj_theClass, typeof(object), "lookup", "(Ljava/lang/String;)Ljava/lang/Object;", false , false)      ; lookupFld_3 = new JavaMethod(_cmj_theClass, typeof(object), "lookup", "(Ljavax/naming/Name;)Ljava/lang/Object;", false , false)      ; bindFld_4 = new JavaMethod(_cmj_theClass, typeof(void), "bind", "(Ljava/lang/String;Ljava/lang/Object;)V", false , false)      ; bindFld_5 = new JavaMethod(_cmj_theClass, typeof(void), "bind", "(Ljavax/naming/Name;Ljava/lang/Object;)V", false , false)      ; rebindFld_6 = new JavaMethod(_cmj_theClass, typeof(void), "rebind", "(Ljava/lang/String;Ljava/lang/Object;)V", false , false)      ; rebindFld_7 = new JavaMethod(_cmj_theClass, typeof(void), "rebind", "(Ljavax/naming/Name;Ljava/lang/Object;)V", false , false)      ; unbindFld_8 = new JavaMethod(_cmj_theClass, typeof(void), "unbind", "(Ljava/lang/String;)V", false , false)      ; unbindFld_9 = new JavaMethod(_cmj_theClass, typeof(void), "unbind", "(Ljavax/naming/Name;)V", false , false)      ; renameFld_10 = new JavaMethod(_cmj_theClass, typeof(void), "rename", "(Ljava/lang/String;Ljava/lang/String;)V", false , false)      ; renameFld_11 = new JavaMethod(_cmj_theClass, typeof(void), "rename", "(Ljavax/naming/Name;Ljavax/naming/Name;)V", false , false)      ; listFld_12 = new JavaMethod(_cmj_theClass, typeof(global::javax.naming.NamingEnumeration), "list", "(Ljava/lang/String;)Ljavax/naming/NamingEnumeration;", false , false)      ; listFld_13 = new JavaMethod(_cmj_theClass, typeof(global::javax.naming.NamingEnumeration), "list", "(Ljavax/naming/Name;)Ljavax/naming/NamingEnumeration;", false , false)      ; listBindingsFld_14 = new JavaMethod(_cmj_theClass, typeof(global::javax.naming.NamingEnumeration), "listBindings", "(Ljava/lang/String;)Ljavax/naming/NamingEnumeration;", false , false)      ; listBindingsFld_15 = new JavaMethod(_cmj_theClass, typeof(global::javax.naming.NamingEnumeration), "listBindings", "(Ljavax/naming/Name;)Ljavax/naming/NamingEnumeration;", false , false)      ; destroySubcontextFld_16 = new JavaMethod(_cmj_theClass, typeof(void), "destroySubcontext", "(Ljava/lang/String;)V", false , false)      ; destroySubcontextFld_17 = new JavaMethod(_cmj_theClass, typeof(void), "destroySubcontext", "(Ljavax/naming/Name;)V", false , false)      ; createSubcontextFld_18 = new JavaMethod(_cmj_theClass, typeof(global::javax.naming.Context), "createSubcontext", "(Ljava/lang/String;)Ljavax/naming/Context;", false , false)      ; createSubcontextFld_19 = new JavaMethod(_cmj_theClass, typeof(global::javax.naming.Context), "createSubcontext", "(Ljavax/naming/Name;)Ljavax/naming/Context;", false , false)      ; lookupLinkFld_20 = new JavaMethod(_cmj_theClass, typeof(object), "lookupLink", "(Ljava/lang/String;)Ljava/lang/Object;", false , false)      ; lookupLinkFld_21 = new JavaMethod(_cmj_theClass, typeof(object), "lookupLink", "(Ljavax/naming/Name;)Ljava/lang/Object;", false , false)      ; getNameParserFld_22 = new JavaMethod(_cmj_theClass, typeof(global::javax.naming.NameParser), "getNameParser", "(Ljava/lang/String;)Ljavax/naming/NameParser;", false , false)      ; getNameParserFld_23 = new JavaMethod(_cmj_theClass, typeof(global::javax.naming.NameParser), "getNameParser", "(Ljavax/naming/Name;)Ljavax/naming/NameParser;", false , false)      ; composeNameFld_24 = new JavaMethod(_cmj_theClass, typeof(string), "composeName", "(Ljava/lang/String;Ljava/lang/String;)Ljava/lang/String;", false , false)      ; composeNameFld_25 = new JavaMethod(_cmj_theClass, typeof(global::javax.naming.Name), "composeName", "(Ljavax/naming/Name;Ljavax/naming/Name;)Ljavax/naming/Name;", false , false)      ; addToEnvironmentFld_26 = new JavaMethod(_cmj_theClass, typeof(object), "addToEnvironment", "(Ljava/lang/String;Ljava/lang/Object;)Ljava/lang/Object;", false , false)      ; removeFromEnvironmentFld_27 = new JavaMethod(_cmj_theClass, typeof(object), "removeFromEnvironment", "(Ljava/lang/String;)Ljava/lang/Object;", false , false)      ; getEnvironmentFld_28 = new JavaMethod(_cmj_theClass, typeof(global::java.util.Hashtable), "getEnvironment", "()Ljava/util/Hashtable;", false , false)      ; closeFld_29 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false , false)      ; getNameInNamespaceFld_30 = new JavaMethod(_cmj_theClass, typeof(string), "getNameInNamespace", "()Ljava/lang/String;", false , false)       ; } public
     InitialContext
       ( JNIHandle jobj) : base(jobj) {} public InitialContext
       ()             : base(JNIHandle.NULL)
               { base.JObject = (long) (global::System.IntPtr) InitialContextFld_0.CallObject(this)                   ;
              } public InitialContext
       ( global::java.util.Hashtable  environment    ) : base(JNIHandle.NULL)
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(environment)) { base.JObject = (long) (global::System.IntPtr) InitialContextFld_1.CallObject(this, jArgs_1_1__);} 
              } public  object   lookup
       ( string name     )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name)) { return lookupFld_2.CallObject(this, typeof(object), false, jArgs_1_1__);
               } 
              } public  object   lookup
       ( global::javax.naming.Name         name    )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name, typeof(global::javax.naming.Name         ))) { return lookupFld_3.CallObject(this, typeof(object), false, jArgs_1_1__);
               } 
              } public  void  bind
       ( string name     ,  object   obj    )
               {  jvalue[] argsArray_1_0__ = new jvalue[2]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name).Add(obj)) { bindFld_4.CallVoid(this, jArgs_1_1__);} 
              } public  void  bind
       ( global::javax.naming.Name         name    ,  object   obj    )
               {  jvalue[] argsArray_1_0__ = new jvalue[2]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name, typeof(global::javax.naming.Name         )).Add(obj)) { bindFld_5.CallVoid(this, jArgs_1_1__);} 
              } public  void  rebind
       ( string name     ,  object   obj    )
               {  jvalue[] argsArray_1_0__ = new jvalue[2]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name).Add(obj)) { rebindFld_6.CallVoid(this, jArgs_1_1__);} 
              } public  void  rebind
       ( global::javax.naming.Name         name    ,  object   obj    )
               {  jvalue[] argsArray_1_0__ = new jvalue[2]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name, typeof(global::javax.naming.Name         )).Add(obj)) { rebindFld_7.CallVoid(this, jArgs_1_1__);} 
              } public  void  unbind
       ( string name     )
                { unbindFld_8.CallVoid(this, name)                    ;
              } public  void  unbind
       ( global::javax.naming.Name         name    )
                { unbindFld_9.CallVoid(this, name, typeof(global::javax.naming.Name         ))                    ;
              } public  void  rename
       ( string oldName     ,  string newName     )
               {  jvalue[] argsArray_1_0__ = new jvalue[2]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(oldName).Add(newName)) { renameFld_10.CallVoid(this, jArgs_1_1__);} 
              } public  void  rename
       ( global::javax.naming.Name         oldName    , global::javax.naming.Name          newName     )
               {  jvalue[] argsArray_1_0__ = new jvalue[2]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(oldName, typeof(global::javax.naming.Name         )).Add(newName, typeof(global::javax.naming.Name         ))) { renameFld_11.CallVoid(this, jArgs_1_1__);} 
              } public  global::javax.naming.NamingEnumeration          list
       ( string name     )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name)) { return (global::javax.naming.NamingEnumeration         ) listFld_12.CallObject(this, typeof(global::javax.naming.NamingEnumeration         ), false, jArgs_1_1__)                    ;
 } 
              } public  global::javax.naming.NamingEnumeration          list
       ( global::javax.naming.Name         name    )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name, typeof(global::javax.naming.Name         ))) { return (global::javax.naming.NamingEnumeration         ) listFld_13.CallObject(this, typeof(global::javax.naming.NamingEnumeration         ), false, jArgs_1_1__)                    ;
 } 
              } public  global::javax.naming.NamingEnumeration          listBindings
       ( string name     )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name)) { return (global::javax.naming.NamingEnumeration         ) listBindingsFld_14.CallObject(this, typeof(global::javax.naming.NamingEnumeration         ), false, jArgs_1_1__)                    ;
 } 
              } public  global::javax.naming.NamingEnumeration          listBindings
       ( global::javax.naming.Name         name    )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name, typeof(global::javax.naming.Name         ))) { return (global::javax.naming.NamingEnumeration         ) listBindingsFld_15.CallObject(this, typeof(global::javax.naming.NamingEnumeration         ), false, jArgs_1_1__)                    ;
 } 
              } public  void  destroySubcontext
       ( string name     )
                { destroySubcontextFld_16.CallVoid(this, name)                    ;
              } public  void  destroySubcontext
       ( global::javax.naming.Name         name    )
                { destroySubcontextFld_17.CallVoid(this, name, typeof(global::javax.naming.Name         ))                    ;
              } public  global::javax.naming.Context          createSubcontext
       ( string name     )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name)) { return (global::javax.naming.Context         ) createSubcontextFld_18.CallObject(this, typeof(global::javax.naming.Context         ), false, jArgs_1_1__)                            ;
 } 
              } public  global::javax.naming.Context          createSubcontext
       ( global::javax.naming.Name         name    )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name, typeof(global::javax.naming.Name         ))) { return (global::javax.naming.Context         ) createSubcontextFld_19.CallObject(this, typeof(global::javax.naming.Context         ), false, jArgs_1_1__)                            ;
 } 
              } public  object   lookupLink
       ( string name     )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name)) { return lookupLinkFld_20.CallObject(this, typeof(object), false, jArgs_1_1__);
               } 
              } public  object   lookupLink
       ( global::javax.naming.Name         name    )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name, typeof(global::javax.naming.Name         ))) { return lookupLinkFld_21.CallObject(this, typeof(object), false, jArgs_1_1__);
               } 
              } public  global::javax.naming.NameParser          getNameParser
       ( string name     )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name)) { return (global::javax.naming.NameParser         ) getNameParserFld_22.CallObject(this, typeof(global::javax.naming.NameParser         ), false, jArgs_1_1__)                    ;
 } 
              } public  global::javax.naming.NameParser          getNameParser
       ( global::javax.naming.Name         name    )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name, typeof(global::javax.naming.Name         ))) { return (global::javax.naming.NameParser         ) getNameParserFld_23.CallObject(this, typeof(global::javax.naming.NameParser         ), false, jArgs_1_1__)                    ;
 } 
              } public  string   composeName
       ( string name     ,  string prefix     )
               {  jvalue[] argsArray_1_0__ = new jvalue[2]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name).Add(prefix)) { return composeNameFld_24.CallString(this, jArgs_1_1__);
               } 
              } public  global::javax.naming.Name          composeName
       ( global::javax.naming.Name         name    , global::javax.naming.Name          prefix     )
               {  jvalue[] argsArray_1_0__ = new jvalue[2]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(name, typeof(global::javax.naming.Name         )).Add(prefix, typeof(global::javax.naming.Name         ))) { return (global::javax.naming.Name         ) composeNameFld_25.CallObject(this, typeof(global::javax.naming.Name         ), false, jArgs_1_1__)                    ;
 } 
              } public  object   addToEnvironment
       ( string propName     ,  object   propVal    )
               {  jvalue[] argsArray_1_0__ = new jvalue[2]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(propName).Add(propVal)) { return addToEnvironmentFld_26.CallObject(this, typeof(object), false, jArgs_1_1__);
               } 
              } public  object   removeFromEnvironment
       ( string propName     )
               {  jvalue[] argsArray_1_0__ = new jvalue[1]; using (JavaMethodArguments jArgs_1_1__ = new JavaMethodArguments(argsArray_1_0__).Add(propName)) { return removeFromEnvironmentFld_27.CallObject(this, typeof(object), false, jArgs_1_1__);
               } 
              }           public  global::java.util.Hashtable     getEnvironment
              ()
                        {     if (getEnvironmentFld_28.IsLeafType) {	   long jhandle = (long) (global::System.IntPtr) getEnvironmentFld_28.CallObject(this);
	   // When the bound method reports IsLeafType, the raw Java reference is fetched as an IntPtr,
	   // widened to long, and wrapped in a new Hashtable proxy. A zero handle is a Java null and
	   // becomes a .NET null, so callers must handle null. For example, a handle of 0 returns
	   // null, and any non-zero handle returns a fresh proxy, so two calls give two distinct .NET
	   // objects. Otherwise the typed CallObject overload returns the proxy and it is cast to
	   // Hashtable, which throws InvalidCastException if a non-null result is not one.
	   return (global::java.util.Hashtable) ((0 != jhandle) ? new global::java.util.Hashtable(new JNIHandle(jhandle)) : null);
 	}
	   else { return (global::java.util.Hashtable     ) getEnvironmentFld_28.CallObject(this, typeof(global::java.util.Hashtable     ), false);
               } }
              

              /// <summary>
              /// close and getNameInNamespace take no arguments, so they call straight through
              /// without building an argument array. close uses CallVoid, and getNameInNamespace
              /// uses CallString, which hands the Java String back as a .NET string, as the string
              /// overload of composeName does. Both act on the handle stored by a constructor, so
              /// like every other method they need a constructed instance.
              /// </summary>
              public  void  close
              ()
                { closeFld_29.CallVoid(this)                    ;
              } public  string   getNameInNamespace
              ()
                        { return getNameInNamespaceFld_30.CallString(this)                    ;
              } }
}
