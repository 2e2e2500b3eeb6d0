/*
 * Wraps a Java java.lang.reflect.Type object as the .NET Type interface; the static constructor
 * only registers the Java interface with this class and binds no Java methods.
 */
using System;
using System.Runtime.CompilerServices;
using Codemesh.JuggerNET;
namespace java.lang.reflect
{
    [JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
    public class TypeImpl : JuggerNETProxyObject, Type
    {
        
        private static JavaClass _cmj_theClass;
        static TypeImpl()
        {
            _cmj_theClass = JavaClass.RegisterClass("java/lang/reflect/Type", typeof(Type), typeof(TypeImpl), null);
        }
        
        public TypeImpl(JNIHandle jobj) : 
                base(jobj)
        {
        }
        
        /// <summary>
        /// Returns null unless the Java object behind proxy implements java.lang.reflect.Type.
        /// </summary>
        public static TypeImpl From(object proxy)
        {
            if (_cmj_theClass.IsTypeOf(((JavaProxy)(proxy))))
            {
                return new TypeImpl(new JNIHandle(((JavaProxy)(proxy)).JObjectDuplicate));
            }
            else
            {
                return null;
            }
        }
    }
}
