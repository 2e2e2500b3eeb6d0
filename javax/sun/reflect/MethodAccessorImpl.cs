/*
 * Proxy for a Java object that implements sun.reflect.MethodAccessor. From rewraps an existing
 * proxy after a type check. invoke forwards one object and one object array to the Java invoke
 * method on the wrapped instance and returns the result as a .NET object.
 */
using System;
namespace sun.reflect
{
	[Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=true, CodegenVersion="3.3.13.2612")]
	public class MethodAccessorImpl: Codemesh.JuggerNET.JuggerNETProxyObject, MethodAccessor
	{
		#region Statics ---------------------------------------------------------------
		/// <summary>
		/// Registers the interface and this implementation together. It must stay above
		/// invokeFld_0, which is built from it.
		/// </summary>
		static Codemesh.JuggerNET.JavaClass _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("sun/reflect/MethodAccessor", typeof(sun.reflect.MethodAccessor), typeof(sun.reflect.MethodAccessorImpl), null);
		#region invoke( Object, Object[])
		private static Codemesh.JuggerNET.JavaMethod invokeFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "invoke", "(Ljava/lang/Object;[Ljava/lang/Object;)Ljava/lang/Object;", false, false);
		#endregion
		#endregion
		#region Constructors & initializers -------------------------------------------
		public MethodAccessorImpl( Codemesh.JuggerNET.JNIHandle jobj): base(jobj){}
		#endregion

		#region Conversion & Checked Cast ---------------------------------------------
		/// <summary>
		/// Returns null when the wrapped Java object does not implement the interface. On a match,
		/// the new proxy takes the source's JObjectDuplicate rather than its own handle.
		/// </summary>
		public static sun.reflect.MethodAccessorImpl From(object proxy)
		{
			if ( _cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy) proxy))
				return new sun.reflect.MethodAccessorImpl( new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy) proxy).JObjectDuplicate));
			else
				return null;
		}
		#endregion
		#region Bound Methods ---------------------------------------------------------
		#region Method invoke( Object, java.lang.ObjectArray)
		/// <summary>
		/// The arguments are passed in descriptor order, an Object followed by an Object[], with
		/// this as the target, so the call runs on the wrapped Java instance.
		/// </summary>
		public object invoke( object arg1, java.lang.ObjectArray arg2)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(arg1).Add(arg2))
			{
				return invokeFld_0.CallObject( this, typeof(object), false, _cmjargs_);
			}
		}
		#endregion
		#endregion
	}
}
