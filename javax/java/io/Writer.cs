/*
 * Proxies the abstract Java class java.io.Writer, forwarding each write, append, flush and close
 * call to the wrapped Java object through JavaMethod descriptors bound to the registered class.
 * Methods that have a concrete body in Java forward directly from Writer. The three that Java
 * declares abstract stay abstract here and are implemented by the nested WriterImpl, the concrete
 * type registered alongside Writer to wrap handles. One-argument calls hand the value straight to
 * CallVoid, while calls with several arguments build a JavaMethodArguments list first.
 */
using System;
using Codemesh.JuggerNET;

namespace java.io {
	[JuggerNETProxyType(IsLeafType = false, CodegenVersion = "3.3.13.2612", JavaName = "java.io.Writer")]
	public abstract class Writer : global::java.lang.Object, java.lang.Appendable, java.io.Closeable, java.io.Flushable {
		private static JavaClass _cmj_theClass = JavaClass.RegisterClass("java/io/Writer", typeof(global::java.io.Writer), typeof(global::java.io.Writer.WriterImpl));
		/// <summary>
		/// Descriptors follow JNI syntax: "(I)V" takes an int and returns void, "[C" is a char
		/// array, and "II" is an offset and length pair.
		/// </summary>
		private static JavaMethod _write = new JavaMethod(_cmj_theClass, typeof(void), "write", "(I)V", false, false);
		private static JavaMethod _write0 = new JavaMethod(_cmj_theClass, typeof(void), "write", "([C)V", false, false);
		private static JavaMethod _write1 = new JavaMethod(_cmj_theClass, typeof(void), "write", "([CII)V", false, false);
		private static JavaMethod _write2 = new JavaMethod(_cmj_theClass, typeof(void), "write", "(Ljava/lang/String;)V", false, false);
		private static JavaMethod _write3 = new JavaMethod(_cmj_theClass, typeof(void), "write", "(Ljava/lang/String;II)V", false, false);
		/// <summary>
		/// The append descriptors return Writer because JNI finds a method by its exact name and
		/// descriptor, and Java's Writer declares append with that return type.
		/// </summary>
		private static JavaMethod _append = new JavaMethod(_cmj_theClass, typeof(global::java.io.Writer), "append", "(Ljava/lang/CharSequence;)Ljava/io/Writer;", false, false);
		private static JavaMethod _append0 = new JavaMethod(_cmj_theClass, typeof(global::java.io.Writer), "append", "(Ljava/lang/CharSequence;II)Ljava/io/Writer;", false, false);
		private static JavaMethod _append1 = new JavaMethod(_cmj_theClass, typeof(global::java.io.Writer), "append", "(C)Ljava/io/Writer;", false, false);
		private static JavaMethod _flush = new JavaMethod(_cmj_theClass, typeof(void), "flush", "()V", false, false);
		private static JavaMethod _close = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
		public Writer(JNIHandle jobj) : base(jobj) {}
		public void write(int c) {
			_write.CallVoid(this, c);
		}

		public void write(charArray cbuf) {
			_write0.CallVoid(this, (object) cbuf);
		}

		/// <summary>
		/// Left abstract like its Java counterpart; WriterImpl supplies the forwarding body.
		/// </summary>
		public abstract void write(charArray cbuf, int off, int len);
		public void write(string str) {
			_write2.CallVoid(this, (object) str);
		}

		public void write(string str, int off, int len) {
			jvalue[] cmj_args_1 = new jvalue[3];
			// Arguments go in descriptor order (string, offset, length), and using disposes them
			// even if the Java call throws.
			using(JavaMethodArguments _cmj_myArgs_1 = new JavaMethodArguments(cmj_args_1).Add((object) str).Add(off).Add(len)) {
				_write3.CallVoid(this, _cmj_myArgs_1);
			}
		}

		public java.lang.Appendable append(java.lang.CharSequence arg1) {
			jvalue[] cmj_args_1 = new jvalue[1];
			// The argument is marshalled as a Java CharSequence, and the returned Java object is
			// wrapped as an Appendable proxy.
			using(JavaMethodArguments _cmj_myArgs_1 = new JavaMethodArguments(cmj_args_1).Add((object) arg1, typeof(java.lang.CharSequence))) {
				java.lang.Appendable cmj_unmarshaledRet1 = (java.lang.Appendable) _append.CallObject(this, typeof(java.lang.Appendable), false, _cmj_myArgs_1);
				return cmj_unmarshaledRet1;
			}
		}

		public java.lang.Appendable append(java.lang.CharSequence arg1, int arg2, int arg3) {
			jvalue[] cmj_args_1 = new jvalue[3];
			using(JavaMethodArguments _cmj_myArgs_1 = new JavaMethodArguments(cmj_args_1).Add((object) arg1, typeof(java.lang.CharSequence)).Add(arg2).Add(arg3)) {
				java.lang.Appendable cmj_unmarshaledRet1 = (java.lang.Appendable) _append0.CallObject(this, typeof(java.lang.Appendable), false, _cmj_myArgs_1);
				return cmj_unmarshaledRet1;
			}
		}

		public java.lang.Appendable append(char arg1) {
			jvalue[] cmj_args_1 = new jvalue[1];
			using(JavaMethodArguments _cmj_myArgs_1 = new JavaMethodArguments(cmj_args_1).Add(arg1)) {
				java.lang.Appendable cmj_unmarshaledRet1 = (java.lang.Appendable) _append1.CallObject(this, typeof(java.lang.Appendable), false, _cmj_myArgs_1);
				return cmj_unmarshaledRet1;
			}
		}

		public abstract void flush();
		public abstract void close();
		/// <summary>
		/// Concrete proxy for any Writer handle; it keeps its own descriptors for the three
		/// abstract methods, bound to the same Java class.
		/// </summary>
		[JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
		public class WriterImpl : Writer {
			private static JavaClass _cmj_theClass = JavaClass.RegisterClass("java/io/Writer", typeof(global::java.io.Writer), typeof(global::java.io.Writer.WriterImpl));
			private static JavaMethod _close = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false, false);
			private static JavaMethod _flush = new JavaMethod(_cmj_theClass, typeof(void), "flush", "()V", false, false);
			private static JavaMethod _write = new JavaMethod(_cmj_theClass, typeof(void), "write", "([CII)V", false, false);
			public WriterImpl(JNIHandle jobj) : base(jobj) {}
			public override void close() {
				_close.CallVoid(this);
			}

			public override void flush() {
				_flush.CallVoid(this);
			}

			public override void write(charArray cbuf, int off, int len) {
				jvalue[] cmj_args_1 = new jvalue[3];
				// cbuf, off and len fill the three jvalue slots in the order "([CII)V" expects.
				using(JavaMethodArguments _cmj_myArgs_1 = new JavaMethodArguments(cmj_args_1).Add((object) cbuf).Add(off).Add(len)) {
					_write.CallVoid(this, _cmj_myArgs_1);
				}
			}
		}
	}
}
