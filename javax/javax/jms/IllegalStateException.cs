/*
 * Proxy for Java's javax.jms.IllegalStateException that can either wrap an existing Java exception
 * or create a new one in the JVM. The creating constructors start from a null handle, call the
 * matching Java constructor through a JavaMethod bound to <init>, and store the returned reference
 * in JObject. Both constructor handles depend on the class registration above them.
 */
using System;

namespace javax.jms
{
	[Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="javax.jms.IllegalStateException")]
	[System.Runtime.InteropServices.GuidAttribute("00332ec3-4e4b-4734-9a52-ff2784a96fba")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
	public class IllegalStateException: JMSException
	{
		#region Statics ---------------------------------------------------------------
		static Codemesh.JuggerNET.JavaClass _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/IllegalStateException", typeof(javax.jms.IllegalStateException));
		#region IllegalStateException( String, String)
		/// <summary>
		/// &lt;init&gt; is the JVM name for a constructor. This descriptor takes the reason and
		/// then the error code.
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod IllegalStateExceptionFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.IllegalStateException), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false, false);
		#endregion
		#region IllegalStateException( String)
		private static Codemesh.JuggerNET.JavaMethod IllegalStateExceptionFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(javax.jms.IllegalStateException), "<init>", "(Ljava/lang/String;)V", false, false);
		#endregion
		#endregion
		#region Constructors & initializers -------------------------------------------
		public IllegalStateException( Codemesh.JuggerNET.JNIHandle jobj): base(jobj){}
		/// <summary>
		/// The base call must receive JNIHandle.NULL, because the Java object does not exist until
		/// the call below returns.
		/// </summary>
		public IllegalStateException( string reason, string errorCode): base( Codemesh.JuggerNET.JNIHandle.NULL)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			// reason is added before errorCode to match the descriptor order of the two-string
			// constructor.
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(reason).Add(errorCode))
			{
				// Until this assignment the proxy holds no Java object. If the call throws,
				// JObject is never set.
				JObject = (long)(System.IntPtr) IllegalStateException.IllegalStateExceptionFld_0.CallObject( this, _cmjargs_);
			}
		}
		public IllegalStateException( string reason): base( Codemesh.JuggerNET.JNIHandle.NULL)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[1];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(reason))
			{
				// Follows the same path as the two-argument constructor, but binds the reason-only
				// Java constructor.
				JObject = (long)(System.IntPtr) IllegalStateException.IllegalStateExceptionFld_1.CallObject( this, _cmjargs_);
			}
		}
		#endregion
	}
}
