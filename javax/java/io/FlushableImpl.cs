/*
 * Wraps a Java object that implements Flushable so flush can be called from .NET. From checks the
 * Java type before wrapping a reference taken from the source proxy, and returns null when the
 * type does not match.
 */
using System;
using java.lang;
using Codemesh.JuggerNET;
namespace java.io
{
	[JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
	public class FlushableImpl : JuggerNETProxyObject, Flushable
	{
		private static JavaClass _cmj_theClass;
		private static JavaMethod flushFld_0;
		static FlushableImpl()
		{
			_cmj_theClass = JavaClass.RegisterClass("java/io/Flushable",
			                                        typeof(Flushable),
			                                        typeof(FlushableImpl),
			                                        (Type)null);
			// The descriptor ()V means no parameters and a void result, so the call goes through
			// CallVoid.
			flushFld_0 = new JavaMethod(_cmj_theClass, typeof(void), "flush", "()V", false, false);
		}
		
		public FlushableImpl(JNIHandle jobj) : base (jobj) {}
		
		public static FlushableImpl From(object proxy)
		{
			if (_cmj_theClass.IsTypeOf((JavaProxy) proxy)) return new FlushableImpl(new JNIHandle(((JavaProxy) proxy).JObjectDuplicate)); else return null;
		}
		
		public void flush()
		{
			flushFld_0.CallVoid(this);
		}
	}
}
