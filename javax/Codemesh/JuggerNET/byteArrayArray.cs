/*
 * Wraps a Java two-dimensional byte array ([[B) whose elements are byteArray proxies for [B. The
 * static constructor registers both array classes and the array constructor. The size constructor
 * creates a new Java array, while the handle constructor and From wrap an existing one. Elements
 * pass through the base class's GetElement and SetElement.
 */
#pragma warning disable 108
#pragma warning disable 114

using System;
using System.Runtime.InteropServices;

namespace Codemesh.JuggerNET
{
    [Guid("aa0fa016-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    [JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="[[B")]
    public sealed class byteArrayArray : JuggerNETProxyArray, java.lang.Cloneable, java.io.Serializable
    {
        private static JavaClass _cmj_theClass;
        private static JavaClass _cmj_theElementClass;
        private static JavaMethod _cmj_theCtor;

        static byteArrayArray()
        {
            _cmj_theClass = JavaClass.RegisterClass("[[B", typeof(byteArrayArray));
            _cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(byteArrayArray), "<arrinit>", "L", false);
            _cmj_theElementClass = JavaClass.RegisterClass("[B", typeof(byteArray));
        }

        public byteArrayArray(int size) : base(_cmj_theCtor, _cmj_theElementClass, size)
        {
        }

        public byteArrayArray(JNIHandle jobject) : base(jobject)
        {
        }

        /// <summary>
        /// Copies each element reference into a new array of the same length; for a byteArray[3],
        /// the loop runs with i = 0, 1 and 2. A null argument throws NullReferenceException at
        /// arr.Length.
        /// </summary>
        public static implicit operator byteArrayArray(byteArray[] arr)
        {
            var array = new byteArrayArray(arr.Length);
            for (int i = 0; i < arr.Length; i++)
                array.SetElement(i, arr[i]);
            return array;
        }

        public static byteArrayArray From(JuggerNETProxyArray proxy)
        {
            if(_cmj_theClass.IsTypeOf(proxy))
                return new byteArrayArray(new JNIHandle(proxy.JObjectDuplicate));
                else
                return null;
        }

        public override int Rank
        {
            get { return 2; }
        }

        public override Type ElementType
        {
            get { return typeof(byteArray); }
        }

        public byteArray this[int index]
        {
            get {
                var proxy = GetElement(index);
                // An element that tests false under the ! operator yields null instead of a
                // wrapper.
                return (!proxy) ? null : new byteArray(proxy);
            }
            set
            {
                SetElement(index, value);
                // Keeps both proxies reachable until SetElement has returned, so neither can be
                // collected in the middle of the call.
                GC.KeepAlive(this);
                GC.KeepAlive(value);
            }
        }

    }
}
