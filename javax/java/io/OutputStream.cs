/*
 * Mirrors the abstract Java OutputStream. The byte-array write, flush and close members forward to
 * Java handles, while the single-byte write stays abstract. The nested OutputStreamImpl is
 * registered as the implementation type and supplies that write by calling Java. This lets a
 * reference to any Java OutputStream be wrapped even though the outer class cannot be created
 * directly.
 */
using System;
using java.lang;
using Codemesh.JuggerNET;
namespace java.io
{
	[JuggerNETProxyType(IsLeafType = false, CodegenVersion = "3.3.13.2612",
		JavaName = "java.io.OutputStream")]
	public abstract class OutputStream : java.lang.Object, Closeable, Flushable
	{
		private static JavaClass _cmj_theClass;
		private static JavaMethod OutputStreamFld_0;
		private static JavaMethod writeFld_1;
		private static JavaMethod writeFld_2;
		private static JavaMethod writeFld_3;
		private static JavaMethod flushFld_4;
		private static JavaMethod closeFld_5;
		/// <summary>
		/// This is left abstract, so every concrete subclass must provide single-byte writes.
		/// </summary>
		public abstract void write(int b);
		static OutputStream()
		{
			_cmj_theClass = JavaClass.RegisterClass("java/io/OutputStream",
			                                        typeof(OutputStream),
			                                        typeof(OutputStreamImpl),
			                                        (Type)null);
			OutputStreamFld_0 = new JavaMethod(_cmj_theClass, typeof(OutputStream), "<init>", "()V", false, false);
			writeFld_1 = new JavaMethod(_cmj_theClass, typeof(void), "write", "(I)V", false, false);
			writeFld_2 = new JavaMethod(_cmj_theClass, typeof(void), "write", "([B)V", false, false);
			writeFld_3 = new JavaMethod(_cmj_theClass, typeof(void), "write", "([BII)V",
			                            false, false);
			flushFld_4 = new JavaMethod(_cmj_theClass, typeof(void), "flush", "()V", false, false);
			closeFld_5 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
		}
		
		public OutputStream(JNIHandle jobj) : base(jobj) {}
		
		/// <summary>
		/// Runs the Java no-argument constructor and stores its reference. Subclasses created from
		/// .NET use this path.
		/// </summary>
		public OutputStream() : base(JNIHandle.NULL)
		{
			this.JObject = (long)(IntPtr)OutputStreamFld_0.CallObject(this);
		}
		
		public void write(byteArray b)
		{
			writeFld_2.CallVoid(this, b);
		}
		
		/// <summary>
		/// The three values fill the ([BII)V slots in order: the byte array, the offset, then the
		/// length.
		/// </summary>
		public void write(byteArray b, int off, int len)
		{
			jvalue[] jargs = new jvalue[3];
			using (JavaMethodArguments _methodArgs = new JavaMethodArguments(jargs).Add(b).Add(off).Add(len))
			{
				writeFld_3.CallVoid(this, _methodArgs);
			}
		}
		
		public void flush()
		{
			flushFld_4.CallVoid(this);
		}
		
		public void close()
		{
			closeFld_5.CallVoid(this);
		}
		
		[JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
		public class OutputStreamImpl : OutputStream
		{
			private static JavaClass _cmj_theClass;
			private static JavaMethod writeFld_0;
			/// <summary>
			/// Registers the same Java class and proxy pair as the outer static constructor, then
			/// binds its own write handle.
			/// </summary>
			static OutputStreamImpl()
			{
				_cmj_theClass = JavaClass.RegisterClass("java/io/OutputStream",
				                                        typeof(OutputStream),
				                                        typeof(OutputStreamImpl),
				                                        (Type)null);
				writeFld_0 = new JavaMethod(_cmj_theClass, typeof(void), "write", "(I)V", false, false);
			}
			
			public OutputStreamImpl(JNIHandle jobj) : base (jobj) {}
			
			/// <summary>
			/// Passes the int as the single (I)V argument of the Java write.
			/// </summary>
			public override void write(int b)
			{
				writeFld_0.CallVoid(this, b);
			}
		}
	}
}
