// Stand-in for the Codemesh JuggerNET bridge runtime: carries the proxies' calls to the in-process Java side (JavaSide.cs).
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using Codemesh.JuggerNET.JavaSide;

namespace Codemesh.JuggerNET
{
    public struct JNIHandle
    {
        public readonly long Handle;
        public JNIHandle(long h) { Handle = h; }
        public static readonly JNIHandle NULL = new JNIHandle(0L);
        public static explicit operator long(JNIHandle h) { return h.Handle; }
        public static bool operator !(JNIHandle h) { return h.Handle == 0; }
        public static bool operator true(JNIHandle h) { return h.Handle != 0; }
        public static bool operator false(JNIHandle h) { return h.Handle == 0; }
    }

    public interface JavaProxy
    {
        long JObject { get; set; }
        long JObjectDuplicate { get; }
    }

    public class JuggerNETProxyObject : JavaProxy
    {
        public JuggerNETProxyObject(JNIHandle h) { JObject = (long)h; }
        public long JObject { get; set; }
        public long JObjectDuplicate { get { return JObject; } }
    }

    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Interface)]
    public class JuggerNETProxyTypeAttribute : Attribute
    {
        public bool IsLeafType { get; set; }
        public string CodegenVersion { get; set; }
        public string JavaName { get; set; }
    }

    public struct jvalue { internal object Value; }

    /// <summary>A raw object result: the Java reference, read as long or IntPtr.</summary>
    public struct JObjectRef
    {
        readonly long h;
        internal JObjectRef(long h) { this.h = h; }
        public long ToInt64() { return h; }
        public static implicit operator long(JObjectRef r) { return r.h; }
        public static implicit operator IntPtr(JObjectRef r) { return new IntPtr(r.h); }
    }

    public sealed class JavaMethodArguments : IDisposable
    {
        internal readonly jvalue[] Slots; int next;
        public JavaMethodArguments(jvalue[] slots) { Slots = slots; }
        public JavaMethodArguments Add(object value) { Slots[next++].Value = value; return this; }
        public JavaMethodArguments Add(object value, Type type) { return Add(value); }
        internal object[] Values { get { var v = new object[Slots.Length]; for (int i = 0; i < v.Length; i++) v[i] = Slots[i].Value; return v; } }
        public void Dispose() { }
    }

    /// <summary>Registry of Java class names and the proxy types that stand for them.</summary>
    public class JavaClass
    {
        static readonly Dictionary<string, JavaClass> all = new Dictionary<string, JavaClass>();
        public readonly string Name;
        internal Type ProxyType, ImplType;
        JavaClass(string name) { Name = name; }

        public static JavaClass RegisterClass(string name, Type proxy, Type impl = null, Type other = null)
        {
            lock (all)
            {
                JavaClass c;
                if (!all.TryGetValue(name, out c)) all[name] = c = new JavaClass(name);
                if (c.ProxyType == null) c.ProxyType = proxy;
                if (impl != null) c.ImplType = impl;
                return c;
            }
        }

        public bool IsTypeOf(JavaProxy proxy) { return proxy != null && proxy.JObject != 0 && Kinds.Of(Bridge.Java(proxy.JObject)).Contains(Name); }

        /// <summary>The handle of a Java value made from a .NET value (a string becomes a java.lang.String).</summary>
        public static long FromTypedInstance(JavaClass cls, Type type, object value) { return Bridge.Handle(Bridge.ToJava(value, null)); }

        /// <summary>Finds a registered class; a proxy type not yet touched is found by its name and its static constructor run.</summary>
        internal static JavaClass Find(string name)
        {
            JavaClass c;
            lock (all) if (all.TryGetValue(name, out c)) return c;
            string net = name.Replace('/', '.').Replace('$', '.');
            foreach (var asm in AppDomain.CurrentDomain.GetAssemblies())
                foreach (var n in new[] { net + "Impl", net })
                {
                    Type t = asm.GetType(n, false);
                    if (t != null) System.Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(t.TypeHandle);
                }
            lock (all) return all.TryGetValue(name, out c) ? c : null;
        }

        internal Type Concrete { get { var t = ImplType ?? ProxyType; return t != null && !t.IsInterface && !t.IsAbstract ? t : null; } }
    }

    public class JavaMethod
    {
        readonly JavaClass cls; readonly Type ret; readonly string name, sig; readonly bool isStatic;
        internal JavaClass Class { get { return cls; } }
        public JavaMethod(JavaClass cls, Type returnType, string name, string jniSig, bool isStatic = false, bool isInterfaceMethod = false)
        { this.cls = cls; ret = returnType; this.name = name; sig = jniSig; this.isStatic = isStatic; }

        /// <summary>False: every object result goes through the typed call, which builds the proxy of the object's real kind.</summary>
        public bool IsLeafType { get { return false; } }

        /// <summary>
        /// Finds the method by name and argument count alone. Bridge.Call takes the first public
        /// method or constructor on the Java side with that many parameters, and the JNI signature
        /// passed to the constructor is used only in the trace line. JNI looks a method up by both
        /// name and signature, so it tells apart overloads with the same number of parameters,
        /// which this stub does not.
        /// </summary>
        internal object Invoke(JavaProxy target, object[] args)
        {
            Bridge.Trace(cls.Name + "." + name + sig);
            object self = isStatic || target == null || name == "<init>" ? null : Bridge.Java(target.JObject);
            return Bridge.Call(cls.Name, self, name, args);
        }
        static readonly object[] none = new object[0];
        object R(JavaProxy t) { return Invoke(t, none); }
        object R(JavaProxy t, object a) { return Invoke(t, new[] { a }); }
        object R(JavaProxy t, JavaMethodArguments a) { return Invoke(t, a.Values); }

        public void CallVoid(JavaProxy t) { R(t); }
        public void CallVoid(JavaProxy t, object a) { R(t, a); }
        public void CallVoid(JavaProxy t, object a, Type at) { R(t, a); }
        public void CallVoid(JavaProxy t, JavaMethodArguments a) { R(t, a); }
        public bool CallBool(JavaProxy t) { return (bool)R(t); }
        public bool CallBool(JavaProxy t, JavaMethodArguments a) { return (bool)R(t, a); }
        public byte CallByte(JavaProxy t) { return Convert.ToByte(R(t)); }
        public byte CallByte(JavaProxy t, JavaMethodArguments a) { return Convert.ToByte(R(t, a)); }
        public char CallChar(JavaProxy t) { return Convert.ToChar(R(t)); }
        public char CallChar(JavaProxy t, JavaMethodArguments a) { return Convert.ToChar(R(t, a)); }
        public short CallShort(JavaProxy t) { return Convert.ToInt16(R(t)); }
        public short CallShort(JavaProxy t, JavaMethodArguments a) { return Convert.ToInt16(R(t, a)); }
        public int CallInt(JavaProxy t) { return Convert.ToInt32(R(t)); }
        public int CallInt(JavaProxy t, JavaMethodArguments a) { return Convert.ToInt32(R(t, a)); }
        public long CallLong(JavaProxy t) { return Convert.ToInt64(R(t)); }
        public long CallLong(JavaProxy t, JavaMethodArguments a) { return Convert.ToInt64(R(t, a)); }
        public float CallFloat(JavaProxy t) { return Convert.ToSingle(R(t)); }
        public float CallFloat(JavaProxy t, JavaMethodArguments a) { return Convert.ToSingle(R(t, a)); }
        public double CallDouble(JavaProxy t) { return Convert.ToDouble(R(t)); }
        public double CallDouble(JavaProxy t, JavaMethodArguments a) { return Convert.ToDouble(R(t, a)); }
        public string CallString(JavaProxy t) { return (string)R(t); }
        public string CallString(JavaProxy t, object a) { return (string)R(t, a); }
        public string CallString(JavaProxy t, JavaMethodArguments a) { return (string)R(t, a); }
        /// <summary>Raw forms: the Java result as a handle (0 for null).</summary>
        public JObjectRef CallObject(JavaProxy t) { return new JObjectRef(Bridge.Handle(R(t))); }
        public JObjectRef CallObject(JavaProxy t, object a) { return new JObjectRef(Bridge.Handle(R(t, a))); }
        public JObjectRef CallObject(JavaProxy t, JavaMethodArguments a) { return new JObjectRef(Bridge.Handle(R(t, a))); }
        /// <summary>Typed forms: the proxy of the result's real Java kind that fits the declared type.</summary>
        public object CallObject(JavaProxy t, Type type) { return Bridge.Wrap(R(t), type); }
        public object CallObject(JavaProxy t, Type type, bool x) { return Bridge.Wrap(R(t), type); }
        public object CallObject(JavaProxy t, Type type, bool x, JavaMethodArguments a) { return Bridge.Wrap(R(t, a), type); }
        public object CallObject(JavaProxy t, Type type, JavaMethodArguments a) { return Bridge.Wrap(R(t, a), type); }
    }

    public class JavaField
    {
        readonly JavaClass cls; readonly Type type; readonly string name;
        public JavaField(JavaClass cls, Type type, string name, string jniSig, bool isStatic = false, bool isFinal = false)
        { this.cls = cls; this.type = type; this.name = name; }
        object Get() { return Bridge.GetStatic(cls.Name, name); }
        public object staticobjectValue { get { return Bridge.Wrap(Get(), type); } }
        public byte staticbyteValue { get { return Convert.ToByte(Get()); } }
        public char staticcharValue { get { return Convert.ToChar(Get()); } }
        public short staticshortValue { get { return Convert.ToInt16(Get()); } }
        public int staticintValue { get { return Convert.ToInt32(Get()); } }
        public long staticlongValue { get { return Convert.ToInt64(Get()); } }
        public float staticfloatValue { get { return Convert.ToSingle(Get()); } }
        public double staticdoubleValue { get { return Convert.ToDouble(Get()); } }
    }

    public abstract class JuggerNETProxyArray : JuggerNETProxyObject
    {
        protected JuggerNETProxyArray(JNIHandle h) : base(h) { }
        protected JuggerNETProxyArray(JavaMethod ctor, JavaClass element, int size) : base(JNIHandle.NULL)
        { JObject = Bridge.Handle(new JArray(ctor.Class.Name, ElementType.IsPrimitive ? Array.CreateInstance(ElementType, size) : new object[size])); }
        public abstract int Rank { get; }
        public abstract Type ElementType { get; }
        Array Data { get { return ((JArray)Bridge.Java(JObject)).Data; } }
        public JNIHandle GetElement(int index) { return new JNIHandle(Bridge.Handle(Data.GetValue(index))); }
        public object GetElement(Type type, int index) { return Bridge.Wrap(Data.GetValue(index), type); }
        public void SetElement(int index, object value) { Data.SetValue(Bridge.ToJava(value, Data.GetType().GetElementType()), index); }
    }

    public abstract class PrimitiveArray : JuggerNETProxyArray
    {
        protected PrimitiveArray(JNIHandle h) : base(h) { }
        public override int Rank { get { return 1; } }
    }
    public sealed class byteArray : PrimitiveArray
    {
        public byteArray(JNIHandle h) : base(h) { }
        public override Type ElementType { get { return typeof(byte); } }
    }
    public sealed class charArray : PrimitiveArray
    {
        public charArray(JNIHandle h) : base(h) { }
        public override Type ElementType { get { return typeof(char); } }
    }
    public sealed class intArray : PrimitiveArray
    {
        public intArray(JNIHandle h) : base(h) { }
        public override Type ElementType { get { return typeof(int); } }
    }

    /// <summary>Walks a Java iterator or enumeration got from the collection through the given method.</summary>
    public class ProxyEnumerator : IEnumerator
    {
        readonly JavaProxy coll; readonly JavaMethod getIterator; object it;
        public ProxyEnumerator(JavaProxy collection, JavaMethod getIterator) { coll = collection; this.getIterator = getIterator; Reset(); }
        public object Current { get; private set; }
        public bool MoveNext()
        {
            bool iter = Bridge.Has(it, "hasNext");
            if (!(bool)Bridge.Call(null, it, iter ? "hasNext" : "hasMoreElements", new object[0])) return false;
            Current = Bridge.Wrap(Bridge.Call(null, it, iter ? "next" : "nextElement", new object[0]), typeof(object));
            return true;
        }
        public void Reset() { it = getIterator.Invoke(coll, new object[0]); }
    }

    namespace JNI
    {
        public static class NativeInterface
        {
            public static long FindClass(string name) { return Bridge.Handle(JClass.forName(name)); }
            public static void SetSecurityManager(JavaMethod setter, object manager) { setter.CallVoid(null, manager); }
        }
    }

    namespace TypeMapping
    {
        /// <summary>Holds nothing: the proxies only name this namespace in their using directives.</summary>
        public static class JavaTypes { }
    }

    public enum TraceFacility { Off = 0, AllFacilities = -1 }
    public enum TraceLevel { None = 0, Error = 1, Warning = 2, Info = 3, Debug = 4 }

    public interface IJvmLoader
    {
        int MaximumHeapSize { get; set; }
        string JvmPath { get; set; }
        string TraceFile { get; set; }
        Options DashDOption { get; }
        Options DashXOption { get; }
        void AppendToClassPath(string path);
        void SetTraceLevel(TraceFacility facility, TraceLevel level);
        void Load();
    }

    public class Options
    {
        internal readonly Dictionary<string, string> Values = new Dictionary<string, string>();
        public string this[string name] { get { string v; return Values.TryGetValue(name, out v) ? v : null; } set { Values[name] = value; } }
    }

    /// <summary>Keeps the JVM options; Load hands the -D options to the Java side as its system properties.</summary>
    public class JvmLoader : IJvmLoader
    {
        static readonly JvmLoader the = new JvmLoader();
        public static IJvmLoader GetJvmLoader() { return the; }
        public int MaximumHeapSize { get; set; }
        public string JvmPath { get; set; }
        public string TraceFile { get; set; }
        public Options DashDOption { get; } = new Options();
        public Options DashXOption { get; } = new Options();
        public readonly List<string> ClassPath = new List<string>();
        internal TraceLevel Level;
        public void AppendToClassPath(string path) { if (!ClassPath.Contains(path)) ClassPath.Add(path); }
        public void SetTraceLevel(TraceFacility facility, TraceLevel level) { Level = facility == TraceFacility.Off ? TraceLevel.None : level; }
        /// <summary>
        /// Starts no JVM. It copies the -D options into the Java side's system properties and picks
        /// the trace file. The heap size, JVM path and -X options are stored but never read here,
        /// and the class path appears only in the trace line. The JuggerNET loader starts a JVM
        /// with these settings.
        /// </summary>
        public void Load()
        {
            foreach (var kv in DashDOption.Values) JSystem.Properties[kv.Key] = kv.Value;
            Bridge.TraceFile = Level >= TraceLevel.Debug && !string.IsNullOrEmpty(TraceFile) ? TraceFile : null;
            Bridge.Trace("JVM loaded, class path " + string.Join(";", ClassPath.ToArray()));
        }
    }

    /// <summary>Moves values across: Java objects live in a handle table; proxies are built for their real kind.</summary>
    public static class Bridge
    {
        static readonly Dictionary<long, object> objects = new Dictionary<long, object>();
        static readonly Dictionary<object, long> handles = new Dictionary<object, long>(new Same());
        static long last;
        internal static string TraceFile;
        class Same : IEqualityComparer<object>
        {
            public new bool Equals(object a, object b) { return ReferenceEquals(a, b); }
            public int GetHashCode(object o) { return System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(o); }
        }

        internal static void Trace(string line) { if (TraceFile != null) lock (objects) File.AppendAllText(TraceFile, DateTime.Now.ToString("HH:mm:ss.fff ") + line + Environment.NewLine); }

        /// <summary>
        /// One object always gets one handle, matched by reference identity, so equal handles mean
        /// the same object. JNI makes no such promise: two references to one object may differ,
        /// which is why JNI offers IsSameObject.
        /// </summary>
        public static long Handle(object java)
        {
            if (java == null) return 0;
            lock (objects)
            {
                long h;
                if (!handles.TryGetValue(java, out h)) { h = ++last; handles[java] = h; objects[h] = java; }
                return h;
            }
        }

        /// <summary>
        /// An unknown handle throws ArgumentException here. In JNI an invalid reference gives
        /// undefined behaviour, not a catchable error.
        /// </summary>
        public static object Java(long handle)
        {
            if (handle == 0) return null;
            lock (objects) { object o; if (objects.TryGetValue(handle, out o)) return o; }
            throw new ArgumentException("invalid JNI handle " + handle);
        }

        internal static object ToJava(object value, Type want)
        {
            var p = value as JavaProxy;
            if (p != null) return Java(p.JObject);
            if (value == null || want == null || want == typeof(object) || want.IsInstanceOfType(value)) return value;
            if (want.IsPrimitive) return System.Convert.ChangeType(value, want);
            return value;
        }

        /// <summary>The proxy of the object's most specific Java kind that the declared type accepts.</summary>
        public static object Wrap(object java, Type type)
        {
            if (java == null) return null;
            if (!(java is JObj || java is JThrowable || java is JArray)) return java;
            foreach (var kind in Kinds.Of(java))
            {
                var c = JavaClass.Find(kind);
                var t = c == null ? null : c.Concrete;
                if (t != null && (type == null || type.IsAssignableFrom(t)))
                    return Activator.CreateInstance(t, new object[] { new JNIHandle(Handle(java)) });
            }
            throw new InvalidCastException("no proxy of " + Kinds.Of(java)[0] + " fits " + type);
        }

        internal static bool Has(object self, string method) { return self.GetType().GetMethod(method) != null; }

        /// <summary>Runs a Java method on the Java side; a Java exception comes back as the proxy exception of its kind.</summary>
        public static object Call(string cls, object self, string name, object[] args)
        {
            Type t = self != null ? self.GetType() : Kinds.Implementation(cls);
            try
            {
                if (t == null) throw new JThrowable("java/lang/NoClassDefFoundError", cls);
                if (name == "<init>" && typeof(JThrowable).IsAssignableFrom(t)) return JThrowable.Make(cls, args);
                if (name == "<init>")
                {
                    foreach (var c in t.GetConstructors())
                        if (c.GetParameters().Length == args.Length) return c.Invoke(Convert(c.GetParameters(), args));
                }
                else
                {
                    var flags = BindingFlags.Public | (self == null ? BindingFlags.Static : BindingFlags.Instance);
                    foreach (var m in t.GetMethods(flags))
                        if (m.Name == name && m.GetParameters().Length == args.Length) return m.Invoke(self, Convert(m.GetParameters(), args));
                }
                throw new JThrowable("java/lang/UnsupportedOperationException", cls + "." + name + " (" + args.Length + " arguments) is not available in this Java stand-in");
            }
            catch (TargetInvocationException e) when (e.InnerException is JThrowable) { throw Throw((JThrowable)e.InnerException); }
            catch (TargetInvocationException e) { throw Throw(new JThrowable((cls ?? "").StartsWith("javax/jms/") ? "javax/jms/JMSException" : "java/lang/RuntimeException", e.InnerException.Message)); }
            catch (JThrowable e) { throw Throw(e); }
        }

        static object[] Convert(ParameterInfo[] ps, object[] args)
        {
            var r = new object[args.Length];
            for (int i = 0; i < r.Length; i++) r[i] = ToJava(args[i], ps[i].ParameterType);
            return r;
        }

        internal static object GetStatic(string cls, string field)
        {
            var t = Kinds.Implementation(cls);
            var f = t == null ? null : t.GetField(field, BindingFlags.Public | BindingFlags.Static);
            if (f == null) throw Throw(new JThrowable("java/lang/NoSuchFieldError", cls + "." + field));
            return f.GetValue(null);
        }

        static Exception Throw(JThrowable e) { return Wrap(e, typeof(Exception)) as Exception ?? e; }
    }
}
