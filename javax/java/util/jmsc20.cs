using System;
using System.Collections;
// ---- BEGIN FOLD ID nAtfyFFlzeqxh9UcCxF7Cg1 ----  DO NOT EDIT THIS LINE
namespace java.util {
  [System.Runtime.InteropServices.GuidAttribute("1c4c6b41-4e4b-4734-9a52-ff2784a96fba")]
  [System.Runtime.InteropServices.ClassInterfaceAttribute( 
      System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
  [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=false,
    CodegenVersion="3.3.13.2612",
    JavaName="java.util.Hashtable")]
  public class Hashtable : Dictionary, Map
, java.lang.Cloneable, java.io.Serializable, System.Collections.IEnumerable   {
    private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
    private static Codemesh.JuggerNET.JavaMethod HashtableFld_0;
    private static Codemesh.JuggerNET.JavaMethod HashtableFld_1;
    private static Codemesh.JuggerNET.JavaMethod HashtableFld_2;
    private static Codemesh.JuggerNET.JavaMethod HashtableFld_3;
    private static Codemesh.JuggerNET.JavaMethod sizeFld_4;
    private static Codemesh.JuggerNET.JavaMethod isEmptyFld_5;
    private static Codemesh.JuggerNET.JavaMethod keysFld_6;
    private static Codemesh.JuggerNET.JavaMethod elementsFld_7;
    private static Codemesh.JuggerNET.JavaMethod containsFld_8;
    private static Codemesh.JuggerNET.JavaMethod containsValueFld_9;
    private static Codemesh.JuggerNET.JavaMethod containsKeyFld_10;
    private static Codemesh.JuggerNET.JavaMethod getFld_11;
    private static Codemesh.JuggerNET.JavaMethod putFld_12;
    private static Codemesh.JuggerNET.JavaMethod removeFld_13;
    private static Codemesh.JuggerNET.JavaMethod putAllFld_14;
    private static Codemesh.JuggerNET.JavaMethod clearFld_15;
    private static Codemesh.JuggerNET.JavaMethod cloneFld_16;
    private static Codemesh.JuggerNET.JavaMethod keySetFld_17;
    private static Codemesh.JuggerNET.JavaMethod entrySetFld_18;
    private static Codemesh.JuggerNET.JavaMethod valuesFld_19;
    private static Codemesh.JuggerNET.JavaMethod mGetEnumerator;
    static Hashtable() {
      _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/util/Hashtable", 
        typeof(Hashtable));
      HashtableFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Hashtable), "<init>", "(IF)V", false, false);
      HashtableFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Hashtable), "<init>", "(I)V", false, false);
      HashtableFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Hashtable), "<init>", "()V", false, false);
      HashtableFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Hashtable), "<init>", "(Ljava/util/Map;)V", false, false);
      sizeFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(int), "size", "()I", false, false);
      isEmptyFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(bool), "isEmpty", "()Z", false, false);
      keysFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Enumeration), "keys", "()Ljava/util/Enumeration;", false, false);
      elementsFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Enumeration), "elements", "()Ljava/util/Enumeration;", false, false);
      containsFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(bool), "contains", "(Ljava/lang/Object;)Z", false, false);
      containsValueFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(bool), "containsValue", "(Ljava/lang/Object;)Z", false, false);
      containsKeyFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(bool), "containsKey", "(Ljava/lang/Object;)Z", false, false);
      getFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(object), "get", "(Ljava/lang/Object;)Ljava/lang/Object;", false, false);
      putFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(object), "put", "(Ljava/lang/Object;Ljava/lang/Object;)" +
        "Ljava/lang/Object;", false, false);
      removeFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(object), "remove", "(Ljava/lang/Object;)Ljava/lang/Object;", 
        false, false);
      putAllFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(void), "putAll", "(Ljava/util/Map;)V", false, false);
      clearFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(void), "clear", "()V", false, false);
      cloneFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(object), "clone", "()Ljava/lang/Object;", false, false);
      keySetFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Set), "keySet", "()Ljava/util/Set;", false, false);
      entrySetFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Set), "entrySet", "()Ljava/util/Set;", false, false);
      valuesFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Collection), "values", "()Ljava/util/Collection;", false, false);
      mGetEnumerator = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(object), "elements", "()Ljava/util/Enumeration;", false, false);
    }
    public Hashtable(Codemesh.JuggerNET.JNIHandle jobj) : base(jobj) {}

    public Hashtable (int initialCapacity,float loadFactor)
                       : base(Codemesh.JuggerNET.JNIHandle.NULL) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[2];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(initialCapacity)
                  .Add(loadFactor))
      {
        this.JObject = (long) HashtableFld_0.CallObject(this, _cmj_args);
      }
    }
    public Hashtable (int initialCapacity)
                       : base(Codemesh.JuggerNET.JNIHandle.NULL) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(initialCapacity))
      {
        this.JObject = (long) HashtableFld_1.CallObject(this, _cmj_args);
      }
    }
    public Hashtable ()
                       : base(Codemesh.JuggerNET.JNIHandle.NULL) {
      this.JObject = (long) HashtableFld_2.CallObject(this);
    }
    public Hashtable (Map t)
                       : base(Codemesh.JuggerNET.JNIHandle.NULL) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add((object) t, typeof(Map)))
      {
        this.JObject = (long) HashtableFld_3.CallObject(this, _cmj_args);
      }
    }

    public override int size () {
      return sizeFld_4.CallInt(this);
    }
    public override bool isEmpty () {
      return isEmptyFld_5.CallBool(this);
    }
    public override Enumeration keys () {
      return (Enumeration) keysFld_6.CallObject(this, typeof(Enumeration), false);
    }
    public override Enumeration elements () {
      return (Enumeration) elementsFld_7.CallObject(this, typeof(Enumeration), false);
    }
    public bool contains (object value) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(value))
      {
        return containsFld_8.CallBool(this, _cmj_args);
      }
    }
    public bool containsValue (object value) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(value))
      {
        return containsValueFld_9.CallBool(this, _cmj_args);
      }
    }
    public bool containsKey (object key) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(key))
      {
        return containsKeyFld_10.CallBool(this, _cmj_args);
      }
    }
    public override object get (object key) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(key))
      {
        return  getFld_11.CallObject(this, typeof(object), false, _cmj_args);
      }
    }
    public override object put (object key,object value) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[2];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(key)
                  .Add(value))
      {
        return  putFld_12.CallObject(this, typeof(object), false, _cmj_args);
      }
    }
    public override object remove (object key) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(key))
      {
        return  removeFld_13.CallObject(this, typeof(object), false, _cmj_args);
      }
    }
    public  void putAll (Map t) {
      putAllFld_14.CallVoid(this, (object) t, typeof(Map));
    }
    public  void clear () {
      clearFld_15.CallVoid(this);
    }
    public  object clone () {
      return  cloneFld_16.CallObject(this, typeof(object), false);
    }
    public  Set keySet () {
      return (Set) keySetFld_17.CallObject(this, typeof(Set), false);
    }
    public  Set entrySet () {
      return (Set) entrySetFld_18.CallObject(this, typeof(Set), false);
    }
    public  Collection values () {
      return (Collection) valuesFld_19.CallObject(this, typeof(Collection), false);
    }

  }
}
// ---- END FOLD ID nAtfyFFlzeqxh9UcCxF7Cg1 ----  DO NOT EDIT THIS LINE
// ---- BEGIN FOLD ID nAtfyFFlzeqxh9UcCxF7Cg1 ----  DO NOT EDIT THIS LINE
namespace java.lang {
  [global::System.Runtime.InteropServices.GuidAttribute("132b08f8-4e4b-4734-9a52-ff2784a96fba")]
  [global::System.Runtime.InteropServices.ClassInterfaceAttribute( 
      global::System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
  [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=true,
    CodegenVersion="3.3.13.2612",
    JavaName="java.lang.IllegalAccessException")]
  public class IllegalAccessException : Exception	  {
    private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
    private static Codemesh.JuggerNET.JavaMethod IllegalAccessExceptionFld_0;
    private static Codemesh.JuggerNET.JavaMethod IllegalAccessExceptionFld_1;
    static IllegalAccessException() {
      _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/lang/" +
        "IllegalAccessException", typeof(IllegalAccessException));
      IllegalAccessExceptionFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass,
        typeof(IllegalAccessException), "<init>", "()V", false, false);
      IllegalAccessExceptionFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass,
        typeof(IllegalAccessException), "<init>", "(Ljava/lang/String;)V", false, false);
    }
    public IllegalAccessException(Codemesh.JuggerNET.JNIHandle jobj)
     : base(jobj) {}
    public IllegalAccessException ()
                                       : base(Codemesh.JuggerNET.JNIHandle.NULL) {
      this.JObject = (long)IllegalAccessExceptionFld_0.CallObject(this);
    }
    public IllegalAccessException (string s)
                                       : base(Codemesh.JuggerNET.JNIHandle.NULL) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs =
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add((object) s))
      {
        this.JObject = (long) IllegalAccessExceptionFld_1.CallObject(this, _cmj_args);
      }
    }

  }
}
// ---- END FOLD ID nAtfyFFlzeqxh9UcCxF7Cg1 ----  DO NOT EDIT THIS LINE
// ---- BEGIN FOLD ID nAtfyFFlzeqxh9UcCxF7Cg1 ----  DO NOT EDIT THIS LINE
namespace java.util {
  [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=true,
    CodegenVersion="3.3.13.2612")]
  public class MapImpl : Codemesh.JuggerNET.JuggerNETProxyObject, Map
  {
    private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
    private static Codemesh.JuggerNET.JavaMethod sizeFld_0;
    private static Codemesh.JuggerNET.JavaMethod isEmptyFld_1;
    private static Codemesh.JuggerNET.JavaMethod containsKeyFld_2;
    private static Codemesh.JuggerNET.JavaMethod containsValueFld_3;
    private static Codemesh.JuggerNET.JavaMethod getFld_4;
    private static Codemesh.JuggerNET.JavaMethod putFld_5;
    private static Codemesh.JuggerNET.JavaMethod removeFld_6;
    private static Codemesh.JuggerNET.JavaMethod putAllFld_7;
    private static Codemesh.JuggerNET.JavaMethod clearFld_8;
    private static Codemesh.JuggerNET.JavaMethod keySetFld_9;
    private static Codemesh.JuggerNET.JavaMethod valuesFld_10;
    private static Codemesh.JuggerNET.JavaMethod entrySetFld_11;
    static MapImpl() {
      _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/util/Map",
        typeof(Map), typeof(MapImpl), null);
      sizeFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(int), "size", "()I", false, false);
      isEmptyFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(bool), "isEmpty", "()Z", false, false);
      containsKeyFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(bool), "containsKey", "(Ljava/lang/Object;)Z", false, false);
      containsValueFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(bool), "containsValue", "(Ljava/lang/Object;)Z", false, false);
      getFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(object), "get", "(Ljava/lang/Object;)Ljava/lang/Object;", false, false);
      putFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(object), "put", "(Ljava/lang/Object;Ljava/lang/Object;)" +
        "Ljava/lang/Object;", false, false);
      removeFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(object), "remove", "(Ljava/lang/Object;)Ljava/lang/Object;", 
        false, false);
      putAllFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(void), "putAll", "(Ljava/util/Map;)V", false, false);
      clearFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(void), "clear", "()V", false, false);
      keySetFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Set), "keySet", "()Ljava/util/Set;", false, false);
      valuesFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Collection), "values", "()Ljava/util/Collection;", false, false);
      entrySetFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, 
        typeof(Set), "entrySet", "()Ljava/util/Set;", false, false);
    }
    public MapImpl(Codemesh.JuggerNET.JNIHandle jobj) : base(jobj) {}

    public static MapImpl From(object proxy) {
      if (_cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy) proxy))
        return new MapImpl(new Codemesh.JuggerNET.JNIHandle(
          ((Codemesh.JuggerNET.JavaProxy) proxy).JObjectDuplicate));
      else
        return null;
    }

    public  int size () {
      return sizeFld_0.CallInt(this);
    }
    public  bool isEmpty () {
      return isEmptyFld_1.CallBool(this);
    }
    public  bool containsKey (object key) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(key))
      {
        return containsKeyFld_2.CallBool(this, _cmj_args);
      }
    }
    public  bool containsValue (object value) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(value))
      {
        return containsValueFld_3.CallBool(this, _cmj_args);
      }
    }
    public  object get (object key) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(key))
      {
        return  getFld_4.CallObject(this, typeof(object), false, _cmj_args);
      }
    }
    public  object put (object key,object value) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[2];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(key)
                  .Add(value))
      {
        return  putFld_5.CallObject(this, typeof(object), false, _cmj_args);
      }
    }
    public  object remove (object key) {
      Codemesh.JuggerNET.jvalue[] _cmj_callargs = 
        new Codemesh.JuggerNET.jvalue[1];
      using(Codemesh.JuggerNET.JavaMethodArguments _cmj_args
              = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_callargs)
                  .Add(key))
      {
        return  removeFld_6.CallObject(this, typeof(object), false, _cmj_args);
      }
    }
    public  void putAll (Map t) {
      putAllFld_7.CallVoid(this, (object) t, typeof(Map));
    }
    public  void clear () {
      clearFld_8.CallVoid(this);
    }
    public  Set keySet () {
      return (Set) keySetFld_9.CallObject(this, typeof(Set), false);
    }
    public  Collection values () {
      return (Collection) valuesFld_10.CallObject(this, typeof(Collection), false);
    }
    public  Set entrySet () {
      return (Set) entrySetFld_11.CallObject(this, typeof(Set), false);
    }

  }
}
// ---- END FOLD ID nAtfyFFlzeqxh9UcCxF7Cg1 ----  DO NOT EDIT THIS LINE
