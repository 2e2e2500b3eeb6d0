/*
 * Lets .NET code call run on a Java object that implements Runnable. The Java interface is
 * registered together with this proxy and a callback type.
 */
using Codemesh.JuggerNET;
namespace java.lang
{
	[JuggerNETProxyType(IsLeafType = true, CodegenVersion = "3.3.13.2612")]
	public class RunnableImpl : JuggerNETProxyObject, Runnable
	{
		private static JavaClass _cmj_theClass;
		private static JavaMethod runFld_0;
		static RunnableImpl()
		{
			_cmj_theClass = JavaClass.RegisterClass("java/lang/Runnable",
			                                        typeof(Runnable),
			                                        typeof(RunnableImpl),
			                                        typeof(RunnableCB));
			runFld_0 = new JavaMethod(_cmj_theClass, typeof(void), "run", "()V", false, false);
		}
		
		public RunnableImpl(JNIHandle jobj) : base (jobj) {}
		
		public static RunnableImpl From(object proxy)
		{
			// Returns null when the Java object is not a Runnable. An argument that is not a
			// JavaProxy fails the cast instead.
			if (_cmj_theClass.IsTypeOf((JavaProxy) proxy)) return new RunnableImpl(new JNIHandle(((JavaProxy) proxy).JObjectDuplicate)); else return null;
		}
		
		public void run()
		{
			runFld_0.CallVoid(this);
		}
	}
}
