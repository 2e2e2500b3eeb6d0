/*
 * Implements the java.lang.Appendable interface as a concrete proxy over a JNI handle, forwarding
 * each of the three Java append overloads to the Java object. From turns another proxy into an
 * AppendableImpl when its Java object is an instance of Appendable.
 */
using java.lang;
using Codemesh.JuggerNET;

namespace java.lang {
	[JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
	public class AppendableImpl : JuggerNETProxyObject, Appendable {
		private static JavaClass _cmj_theClass = JavaClass.RegisterClass("java/lang/Appendable", typeof(global::java.lang.Appendable), typeof(AppendableImpl));
		private static JavaMethod _append = new JavaMethod(_cmj_theClass, typeof(global::java.lang.Appendable), "append", "(Ljava/lang/CharSequence;)Ljava/lang/Appendable;", false, false);
		private static JavaMethod _append0 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.Appendable), "append", "(Ljava/lang/CharSequence;II)Ljava/lang/Appendable;", false, false);
		private static JavaMethod _append1 = new JavaMethod(_cmj_theClass, typeof(global::java.lang.Appendable), "append", "(C)Ljava/lang/Appendable;", false, false);
		public AppendableImpl(JNIHandle jobj)
			: base(jobj) {
		}

		/// <summary>
		/// Casts proxy to JavaProxy, so an argument that is not a proxy throws
		/// InvalidCastException, and a proxy whose Java object is not an Appendable yields null. On
		/// a match the new wrapper gets JObjectDuplicate instead of reusing the original proxy's
		/// handle.
		/// </summary>
		public static AppendableImpl From(object proxy) {
			if(_cmj_theClass.IsTypeOf((JavaProxy) proxy))
				return new AppendableImpl(new JNIHandle(((JavaProxy) proxy).JObjectDuplicate));
			return null;
		}

		public Appendable append(CharSequence arg1) {
			jvalue[] cmj_args_1 = new jvalue[1];
			// Passing typeof(CharSequence) marshals arg1 as that Java interface, matching the
			// descriptor's parameter, and the Java result comes back as an Appendable proxy.
			using(JavaMethodArguments _cmj_myArgs_1 = new JavaMethodArguments(cmj_args_1).Add((object) arg1, typeof(CharSequence))) {
				Appendable cmj_unmarshaledRet1 = (Appendable) _append.CallObject(this, typeof(Appendable), false, _cmj_myArgs_1);
				return cmj_unmarshaledRet1;
			}
		}

		public Appendable append(CharSequence arg1, int arg2, int arg3) {
			jvalue[] cmj_args_1 = new jvalue[3];
			// Arguments are added in descriptor order, CharSequence then two ints, so (text, 2, 5)
			// fills the three jvalue slots in that sequence.
			using(JavaMethodArguments _cmj_myArgs_1 = new JavaMethodArguments(cmj_args_1).Add((object) arg1, typeof(CharSequence)).Add(arg2).Add(arg3)) {
				Appendable cmj_unmarshaledRet1 = (Appendable) _append0.CallObject(this, typeof(Appendable), false, _cmj_myArgs_1);
				return cmj_unmarshaledRet1;
			}
		}

		public Appendable append(char arg1) {
			jvalue[] cmj_args_1 = new jvalue[1];
			using(JavaMethodArguments _cmj_myArgs_1 = new JavaMethodArguments(cmj_args_1).Add(arg1)) {
				Appendable cmj_unmarshaledRet1 = (Appendable) _append1.CallObject(this, typeof(Appendable), false, _cmj_myArgs_1);
				return cmj_unmarshaledRet1;
			}
		}
	}
}
