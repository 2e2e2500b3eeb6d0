/*
 * Proxy for Java's javax.jms.DeliveryMode interface that exposes its two int constants to .NET.
 * The values are not copied into this code. Each property getter reads the Java static field
 * through a JavaField handle, so it returns whatever the loaded Java class holds.
 */
namespace javax.jms
{
	[Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=true, CodegenVersion="3.3.13.2612")]
	public class DeliveryModeImpl: Codemesh.JuggerNET.JuggerNETProxyObject, DeliveryMode
	{
		#region Statics ---------------------------------------------------------------
		static Codemesh.JuggerNET.JavaClass _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("javax/jms/DeliveryMode", typeof(javax.jms.DeliveryMode), typeof(javax.jms.DeliveryModeImpl), null);
		/// <summary>
		/// Both field handles are built from _cmj_theClass, which C# initializes first because it
		/// is declared first.
		/// </summary>
		private static Codemesh.JuggerNET.JavaField _cmj_NON_PERSISTENT = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(int), "NON_PERSISTENT", "I", true, true);
		private static Codemesh.JuggerNET.JavaField _cmj_PERSISTENT = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(int), "PERSISTENT", "I", true, true);
		#endregion
		#region Constructors & initializers -------------------------------------------
		public DeliveryModeImpl( Codemesh.JuggerNET.JNIHandle jobj): base(jobj){}
		#endregion

		#region Conversion & Checked Cast ---------------------------------------------
		/// <summary>
		/// Same checked conversion as the other proxies. It returns null when the type does not
		/// match and otherwise wraps the source's JObjectDuplicate.
		/// </summary>
		public static javax.jms.DeliveryModeImpl From(object proxy)
		{
			if ( _cmj_theClass.IsTypeOf((Codemesh.JuggerNET.JavaProxy) proxy))
				return new javax.jms.DeliveryModeImpl( new Codemesh.JuggerNET.JNIHandle(((Codemesh.JuggerNET.JavaProxy) proxy).JObjectDuplicate));
			else
				return null;
		}
		#endregion
		#region Static Fields ------------------------------------------------------------
		#region NON_PERSISTENT
		/// <summary>
		/// Reads the Java static field on every access. Nothing is cached here.
		/// </summary>
		public static int NON_PERSISTENT
		{
			get
			{
				int __tmp;
				__tmp = _cmj_NON_PERSISTENT.staticintValue;
				return __tmp;
			}
		}
		#endregion
		#region PERSISTENT
		/// <summary>
		/// Uses the same per-access read as NON_PERSISTENT. Passing these properties, rather than
		/// literal numbers, keeps callers in step with the Java definition.
		/// </summary>
		public static int PERSISTENT
		{
			get
			{
				int __tmp;
				__tmp = _cmj_PERSISTENT.staticintValue;
				return __tmp;
			}
		}
		#endregion
		#endregion
	}
}
