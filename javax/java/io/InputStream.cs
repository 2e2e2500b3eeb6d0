/*
 * Wraps a Java byte input stream so .NET code can call its read, skip, available, close, mark,
 * reset and markSupported methods. A static constructor registers the Java class once and binds
 * one JavaMethod per Java method by name and JNI descriptor. Every instance method then forwards
 * through those bindings with this wrapper as the target. The single-byte read stays abstract here
 * and is supplied by the nested InputStreamImpl, the concrete type passed to the class
 * registration alongside the abstract one.
 */
using System;
using Codemesh.JuggerNET;

namespace java.io
{
	/// <summary> 
	/// Source Java Interface Name: java.io.InputStream.
	/// </summary>
	[JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.io.InputStream")]
	public abstract class InputStream : java.lang.Object, Closeable
	{
		/// <summary>
		/// Handle for the registered Java class; every JavaMethod below is bound against it, so it
		/// must be assigned before any of them in the static constructor.
		/// </summary>
		private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
		
		/// <summary>
		/// Each binding pairs a Java method name with its JNI descriptor: codes in parentheses are
		/// the parameters and the trailing code is the return, so "([BII)I" takes a byte array and
		/// two ints and returns an int.
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod InputStreamFld_0;
		private static Codemesh.JuggerNET.JavaMethod readFld_1;
		private static Codemesh.JuggerNET.JavaMethod readFld_2;
		private static Codemesh.JuggerNET.JavaMethod readFld_3;
		private static Codemesh.JuggerNET.JavaMethod skipFld_4;
		private static Codemesh.JuggerNET.JavaMethod availableFld_5;
		private static Codemesh.JuggerNET.JavaMethod closeFld_6;
		private static Codemesh.JuggerNET.JavaMethod markFld_7;
		private static Codemesh.JuggerNET.JavaMethod resetFld_8;
		private static Codemesh.JuggerNET.JavaMethod markSupportedFld_9;
		
		/// <summary>
		/// Runs once before the type is first used, so every binding exists before any wrapper
		/// method calls through it; the class is registered first because each JavaMethod takes
		/// _cmj_theClass.
		/// </summary>
		static InputStream()
		{
			_cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/io/InputStream", typeof(java.io.InputStream), typeof(java.io.InputStream.InputStreamImpl), null);
			InputStreamFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.io.InputStream), "<init>", "()V", isStatic: false, isInterfaceMethod: false);
			readFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int32), "read","()I", isStatic: false, isInterfaceMethod: false);
			readFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int32), "read","([B)I", isStatic: false, isInterfaceMethod: false);
			readFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int32), "read","([BII)I", isStatic: false, isInterfaceMethod: false);
			skipFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int64), "skip","(J)J", isStatic: false, isInterfaceMethod: false);
			availableFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int32), "available","()I", isStatic: false, isInterfaceMethod: false);
			closeFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "close","()V", isStatic: false, isInterfaceMethod: false);
			markFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "mark","(I)V", isStatic: false, isInterfaceMethod: false);
			resetFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "reset","()V", isStatic: false, isInterfaceMethod: false);
			markSupportedFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Boolean), "markSupported","()Z", isStatic: false, isInterfaceMethod: false);
		}
		
		/// <summary>
		/// Wraps an existing Java object given by its handle; no Java constructor runs.
		/// </summary>
		public InputStream(Codemesh.JuggerNET.JNIHandle jobj) : base(jobj)
		{}
		
		public abstract int read();
		
		/// <summary>
		/// The base gets JNIHandle.NULL because no Java object exists yet; the Java no-argument
		/// constructor is then called and its result stored as this wrapper's object reference.
		/// Because the class is abstract, this runs only through subclasses.
		/// </summary>
		public InputStream() : base(JNIHandle.NULL)
		{
			this.JObject = (long)InputStreamFld_0.CallObject(this);
		}
		
		public int read(byteArray b)
		{
			jvalue[] _jargs = new jvalue[1];
			// The slot count must match the descriptor's parameters; the using block disposes the
			// argument list once the call returns or throws.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(b))
			{
				return (int)readFld_2.CallInt(this, _jniArgs);
			}
		}
		
		public int read(byteArray b, int off, int len)
		{
			jvalue[] _jargs = new jvalue[3];
			// Adds follow descriptor order, array then off then len: read(buf, 4, 10) fills the
			// three slots as buf, 4, 10, and swapping two Adds would send values to the wrong Java
			// parameters.
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(b).Add(off).Add(len))
			{
				return (int)readFld_3.CallInt(this, _jniArgs);
			}
		}
		
		public long skip(long n)
		{
			jvalue[] _jargs = new jvalue[1];
			using (JavaMethodArguments _jniArgs = new JavaMethodArguments(_jargs).Add(n))
			{
				// Descriptor (J)J takes and returns a Java long, which matches the 64-bit C# long
				// on both sides.
				return (long)skipFld_4.CallLong(this, _jniArgs);
			}
		}
		
		public int available()
		{
			return (int)availableFld_5.CallInt(this);
		}
		
		public void close()
		{
			closeFld_6.CallVoid(this);
		}
		
		public void mark(int readlimit)
		{
			// The int goes straight to the call without building a JavaMethodArguments list.
			markFld_7.CallVoid(this, readlimit);
		}
		
		public void reset()
		{
			resetFld_8.CallVoid(this);
		}
		
		public bool markSupported()
		{
			return (bool)markSupportedFld_9.CallBool(this);
		}
		
		/// <summary> 
		/// Source Java Interface Name: java.io.InputStream.
		/// </summary>
		[JuggerNETProxyType(IsLeafType=true, CodegenVersion="3.3.13.2612")]
		public class InputStreamImpl : InputStream
		{
			private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
			
			private static Codemesh.JuggerNET.JavaMethod readFld_0;
			
			static InputStreamImpl()
			{
				_cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/io/InputStream", typeof(java.io.InputStream), typeof(java.io.InputStream.InputStreamImpl), null);
				readFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(System.Int32), "read","()I", isStatic: false, isInterfaceMethod: false);
			}
			
			public InputStreamImpl(Codemesh.JuggerNET.JNIHandle jobj) : base(jobj)
			{}
			
			public override int read()
			{
				return (int)readFld_0.CallInt(this);
			}
		}
	}
}
