/*
 * Wraps a Java PrintWriter object so .NET code can create one and write text to it, with every
 * member forwarding to a Java method. The static constructor registers the Java class once and
 * builds one JavaMethod handle per Java signature. The instance constructors and methods then call
 * those handles and pass this proxy as the target. Each constructor first builds the base with a
 * null handle, then runs the Java constructor and stores the returned reference in JObject. A
 * proxy made that way has no Java object until that call returns.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;
namespace java.io
{
	[JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612",
		JavaName = "java.io.PrintWriter")]
	[Guid("05609b71-4e4b-4734-9a52-ff2784a96fba")]
	[ClassInterface(ClassInterfaceType.AutoDual)]
	public class PrintWriter : Writer
	{
		/// <summary>
		/// The registered Java class that every handle below is built from. It is set once in the
		/// static constructor, which the runtime runs before any constructor or member of this
		/// class is used.
		/// </summary>
		private static JavaClass _cmj_theClass;
		/// <summary>
		/// One JavaMethod per Java overload. The numeric suffix only keeps the names unique; the
		/// descriptor string given in the static constructor is what selects the Java overload.
		/// </summary>
		private static JavaMethod PrintWriterFld_0;
		private static JavaMethod PrintWriterFld_1;
		private static JavaMethod PrintWriterFld_2;
		private static JavaMethod PrintWriterFld_3;
		private static JavaMethod PrintWriterFld_4;
		private static JavaMethod PrintWriterFld_5;
		private static JavaMethod flushFld_6;
		private static JavaMethod closeFld_7;
		private static JavaMethod checkErrorFld_8;
		private static JavaMethod writeFld_9;
		private static JavaMethod writeFld_10;
		private static JavaMethod writeFld_11;
		private static JavaMethod writeFld_12;
		private static JavaMethod writeFld_13;
		private static JavaMethod printFld_14;
		private static JavaMethod printFld_15;
		private static JavaMethod printFld_16;
		private static JavaMethod printFld_17;
		private static JavaMethod printFld_18;
		private static JavaMethod printFld_19;
		private static JavaMethod printFld_20;
		private static JavaMethod printFld_21;
		private static JavaMethod printFld_22;
		private static JavaMethod printlnFld_23;
		private static JavaMethod printlnFld_24;
		private static JavaMethod printlnFld_25;
		private static JavaMethod printlnFld_26;
		private static JavaMethod printlnFld_27;
		private static JavaMethod printlnFld_28;
		private static JavaMethod printlnFld_29;
		private static JavaMethod printlnFld_30;
		private static JavaMethod printlnFld_31;
		private static JavaMethod printlnFld_32;
		private static JavaMethod printfFld_33;
		private static JavaMethod formatFld_34;
		private static JavaMethod appendFld_35;
		private static JavaMethod appendFld_36;
		private static JavaMethod appendFld_37;
		static PrintWriter()
		{
			// This must run first, because every handle built below takes the class object it
			// returns. The Java name is in slash form and is tied to this proxy type.
			_cmj_theClass = JavaClass.RegisterClass("java/io/PrintWriter",
			                                        typeof(PrintWriter));
			// Each descriptor is a JNI signature. The parentheses list the parameter types and the
			// letter after them is the return type, so "(Ljava/io/Writer;Z)V" takes a Writer and a
			// boolean and returns void. "<init>" marks a Java constructor, and the typeof argument
			// names the .NET type the result maps to.
			PrintWriterFld_0 = new JavaMethod(_cmj_theClass, typeof(PrintWriter), "<init>", "(Ljava/io/Writer;)V", false, false);
			PrintWriterFld_1 = new JavaMethod(_cmj_theClass, typeof(PrintWriter), "<init>", "(Ljava/io/Writer;Z)V", false, false);
			PrintWriterFld_2 = new JavaMethod(_cmj_theClass, typeof(PrintWriter), "<init>", "(Ljava/io/OutputStream;)V", false, false);
			PrintWriterFld_3 = new JavaMethod(_cmj_theClass, typeof(PrintWriter), "<init>", "(Ljava/io/OutputStream;Z)V", false, false);
			PrintWriterFld_4 = new JavaMethod(_cmj_theClass, typeof(PrintWriter), "<init>", "(Ljava/lang/String;)V", false, false);
			PrintWriterFld_5 = new JavaMethod(_cmj_theClass, typeof(PrintWriter), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false, false);
			flushFld_6 = new JavaMethod(_cmj_theClass, typeof(void), "flush", "()V", false, false);
			closeFld_7 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
			checkErrorFld_8 = new JavaMethod(_cmj_theClass, typeof(bool), "checkError", "()Z", false, false);
			writeFld_9 = new JavaMethod(_cmj_theClass, typeof(void), "write", "(I)V", false, false);
			writeFld_10 = new JavaMethod(_cmj_theClass, typeof(void), "write", "([CII)V", false, false);
			writeFld_11 = new JavaMethod(_cmj_theClass, typeof(void), "write", "([C)V", false, false);
			writeFld_12 = new JavaMethod(_cmj_theClass, typeof(void), "write", "(Ljava/lang/String;II)V", false, false);
			writeFld_13 = new JavaMethod(_cmj_theClass, typeof(void), "write", "(Ljava/lang/String;)V", false, false);
			printFld_14 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(Z)V", false, false);
			printFld_15 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(C)V", false, false);
			printFld_16 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(I)V", false, false);
			printFld_17 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(J)V", false, false);
			printFld_18 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(F)V", false, false);
			printFld_19 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(D)V", false, false);
			printFld_20 = new JavaMethod(_cmj_theClass, typeof(void), "print", "([C)V", false, false);
			printFld_21 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(Ljava/lang/String;)V", false, false);
			printFld_22 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(Ljava/lang/Object;)V", false, false);
			printlnFld_23 = new JavaMethod(_cmj_theClass, typeof(void), "println", "()V", false, false);
			printlnFld_24 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(Z)V", false, false);
			printlnFld_25 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(C)V", false, false);
			printlnFld_26 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(I)V", false, false);
			printlnFld_27 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(J)V", false, false);
			printlnFld_28 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(F)V", false, false);
			printlnFld_29 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(D)V", false, false);
			printlnFld_30 = new JavaMethod(_cmj_theClass, typeof(void), "println", "([C)V", false, false);
			printlnFld_31 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(Ljava/lang/String;)V", false, false);
			printlnFld_32 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(Ljava/lang/Object;)V", false, false);
			// The "[Ljava/lang/Object;" parameter is the Java variable-argument array, which the
			// .NET method receives as an ObjectArray. The result is the Java PrintWriter, which
			// the method wraps again.
			printfFld_33 = new JavaMethod(_cmj_theClass, typeof(PrintWriter), "printf",
			                              "(Ljava/lang/String;[Ljava/lang/Object;)Ljava/io/PrintWriter;", false, false);
			formatFld_34 = new JavaMethod(_cmj_theClass, typeof(PrintWriter), "format", "(Ljava/lang/String;[Ljava/lang/Object;)Ljava/io/PrintWriter;", false, false);
			appendFld_35 = new JavaMethod(_cmj_theClass, typeof(PrintWriter), "append", "(Ljava/lang/CharSequence;)Ljava/io/PrintWriter;", false, false);
			appendFld_36 = new JavaMethod(_cmj_theClass, typeof(PrintWriter), "append", "(Ljava/lang/CharSequence;II)Ljava/io/PrintWriter;",
			                              false, false);
			appendFld_37 = new JavaMethod(_cmj_theClass, typeof(PrintWriter), "append", "(C)Ljava/io/PrintWriter;", false, false);
		}
		
		/// <summary>
		/// Wraps an existing Java reference without running any Java constructor. The printf and
		/// format methods use this constructor to wrap the writer that Java returns.
		/// </summary>
		public PrintWriter(JNIHandle jobj) : base(jobj) {}
		
		/// <summary>
		/// Creates a Java PrintWriter over another writer proxy. The jvalue array holds one slot
		/// per Java parameter. The using block disposes the argument container once the Java
		/// constructor returns, so the arguments live only for that call.
		/// </summary>
		public PrintWriter(Writer out_) : base(JNIHandle.NULL)
		{
			jvalue[] jargs = new jvalue[1];
			using (JavaMethodArguments _methodArgs = new JavaMethodArguments(jargs).Add(out_))
			{
				this.JObject = (long)(IntPtr)PrintWriterFld_0.CallObject(this, _methodArgs);
			}
		}
		
		/// <summary>
		/// This follows the same flow with two slots. The Add calls fill the slots in descriptor
		/// order, so the writer goes first and the autoFlush flag second.
		/// </summary>
		public PrintWriter(Writer out_, bool autoFlush) : base(JNIHandle.NULL)
		{
			jvalue[] jargs = new jvalue[2];
			using (JavaMethodArguments _methodArgs = new JavaMethodArguments(jargs).Add(out_).Add(autoFlush))
			{
				this.JObject = (long)(IntPtr)PrintWriterFld_1.CallObject(this, _methodArgs);
			}
		}
		
		/// <summary>
		/// This is the same as the writer overload, but it binds to the descriptor that takes a
		/// Java OutputStream.
		/// </summary>
		public PrintWriter(OutputStream out_) : base(JNIHandle.NULL)
		{
			jvalue[] jargs = new jvalue[1];
			using (JavaMethodArguments _methodArgs = new JavaMethodArguments(jargs).Add(out_))
			{
				this.JObject = (long)(IntPtr)PrintWriterFld_2.CallObject(this, _methodArgs);
			}
		}
		
		public PrintWriter(OutputStream out_, bool autoFlush) : base(JNIHandle.NULL)
		{
			jvalue[] jargs = new jvalue[2];
			using (JavaMethodArguments _methodArgs = new JavaMethodArguments(jargs).Add(out_).Add(autoFlush))
			{
				this.JObject = (long)(IntPtr)PrintWriterFld_3.CallObject(this, _methodArgs);
			}
		}
		
		/// <summary>
		/// Opens the output by file name. The .NET string fills the single java/lang/String slot of
		/// the constructor descriptor.
		/// </summary>
		public PrintWriter(string fileName) : base(JNIHandle.NULL)
		{
			jvalue[] jargs = new jvalue[1];
			using (JavaMethodArguments _methodArgs = new JavaMethodArguments(jargs).Add(fileName))
			{
				this.JObject = (long)(IntPtr)PrintWriterFld_4.CallObject(this, _methodArgs);
			}
		}
		
		/// <summary>
		/// fileName and csn fill the two String slots in that order, matching the two-String
		/// descriptor.
		/// </summary>
		public PrintWriter(string fileName, string csn) : base(JNIHandle.NULL)
		{
			jvalue[] jargs = new jvalue[2];
			using (JavaMethodArguments _methodArgs = new JavaMethodArguments(jargs).Add(fileName).Add(csn))
			{
				this.JObject = (long)(IntPtr)PrintWriterFld_5.CallObject(this, _methodArgs);
			}
		}
		
		/// <summary>
		/// Because this is an override, a call made through a Writer reference still reaches the
		/// Java PrintWriter flush through this class's handle.
		/// </summary>
		public override void flush()
		{
			flushFld_6.CallVoid(this);
		}
		
		public override void close()
		{
			closeFld_7.CallVoid(this);
		}
		
		/// <summary>
		/// The descriptor ()Z marks a boolean result, so the value is read with CallBool rather
		/// than CallVoid.
		/// </summary>
		public bool checkError()
		{
			return checkErrorFld_8.CallBool(this);
		}
		
		/// <summary>
		/// Writes len chars from buf, starting at index off. The three values fill the slots in
		/// ([CII)V order: the char array first, then the two ints.
		/// </summary>
		public override void write(charArray buf, int off, int len)
		{
			jvalue[] jargs = new jvalue[3];
			using (JavaMethodArguments _methodArgs = new JavaMethodArguments(jargs).Add(buf).Add(off).Add(len))
			{
				writeFld_10.CallVoid(this, _methodArgs);
			}
		}
		
		/// <summary>
		/// The single-argument overloads skip the jvalue array and pass the value straight to
		/// CallVoid. C# overload resolution picks the method by the .NET type, and each method uses
		/// the handle whose descriptor letter matches. For example, bool goes to (Z)V, long to (J)V
		/// and double to (D)V.
		/// </summary>
		public void print(bool b)
		{
			printFld_14.CallVoid(this, b);
		}
		
		public void print(char c)
		{
			printFld_15.CallVoid(this, c);
		}
		
		public void print(int i)
		{
			printFld_16.CallVoid(this, i);
		}
		
		public void print(long l)
		{
			printFld_17.CallVoid(this, l);
		}
		
		public void print(float f)
		{
			printFld_18.CallVoid(this, f);
		}
		
		public void print(double d)
		{
			printFld_19.CallVoid(this, d);
		}
		
		/// <summary>
		/// A charArray goes to the ([C)V overload, a string to the java/lang/String overload and
		/// any other object to the java/lang/Object overload.
		/// </summary>
		public void print(charArray s)
		{
			printFld_20.CallVoid(this, s);
		}
		
		public void print(string s)
		{
			printFld_21.CallVoid(this, s);
		}
		
		public void print(object obj)
		{
			printFld_22.CallVoid(this, obj);
		}
		
		/// <summary>
		/// This overload writes only the line separator. The overloads below take the same
		/// direct-argument path as print, each bound to its own println descriptor.
		/// </summary>
		public void println()
		{
			printlnFld_23.CallVoid(this);
		}
		
		public void println(bool x)
		{
			printlnFld_24.CallVoid(this, x);
		}
		
		public void println(char x)
		{
			printlnFld_25.CallVoid(this, x);
		}
		
		public void println(int x)
		{
			printlnFld_26.CallVoid(this, x);
		}
		
		public void println(long x)
		{
			printlnFld_27.CallVoid(this, x);
		}
		
		public void println(float x)
		{
			printlnFld_28.CallVoid(this, x);
		}
		
		public void println(double x)
		{
			printlnFld_29.CallVoid(this, x);
		}
		
		public void println(charArray x)
		{
			printlnFld_30.CallVoid(this, x);
		}
		
		public void println(string x)
		{
			printlnFld_31.CallVoid(this, x);
		}
		
		public void println(object x)
		{
			printlnFld_32.CallVoid(this, x);
		}
		
		/// <summary>
		/// Forwards the format string and argument array, then wraps the Java writer that comes
		/// back. When the handle reports IsLeafType, the result arrives as a raw reference: zero
		/// becomes null and any other value becomes a new PrintWriter around it. Otherwise
		/// CallObject is given the expected .NET type and its result is cast to PrintWriter.
		/// </summary>
		public PrintWriter printf(string format, java.lang.ObjectArray args)
		{
			jvalue[] jargs = new jvalue[2];
			using (JavaMethodArguments _methodArgs = new JavaMethodArguments(jargs).Add(format).Add(args))
			{
				if (printfFld_33.IsLeafType) {
					long tmp = (long)(IntPtr) printfFld_33.CallObject(this, _methodArgs);
					return tmp == 0 ? null : new PrintWriter(new JNIHandle(tmp));
				}
				else {
					return (PrintWriter) printfFld_33.CallObject(this, typeof(PrintWriter), false, _methodArgs);
				}
			}
		}
		
		/// <summary>
		/// This follows the same flow as printf, using the format handle. On the IsLeafType branch,
		/// a zero reference returns null rather than a proxy with an empty handle.
		/// </summary>
		public PrintWriter format(string format, java.lang.ObjectArray args)
		{
			jvalue[] jargs = new jvalue[2];
			using (JavaMethodArguments _methodArgs = new JavaMethodArguments(jargs).Add(format).Add(args))
			{
				if (formatFld_34.IsLeafType) {
					long tmp = (long)(IntPtr) formatFld_34.CallObject(this, _methodArgs);
					return tmp == 0 ? null : new PrintWriter(new JNIHandle(tmp));
				}
				else {
					return (PrintWriter) formatFld_34.CallObject(this, typeof(PrintWriter), false, _methodArgs);
				}
			}
		}
	}
}
