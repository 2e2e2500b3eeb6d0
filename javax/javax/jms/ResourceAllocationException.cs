/*
 * Gives .NET code a proxy for the JMS exception raised when a provider cannot allocate resources a
 * method needs. The static constructor registers the Java class and binds handles to its (String,
 * String) and (String) constructors. Each .NET constructor starts with a null handle, runs the
 * matching Java constructor and stores the resulting reference in JObject. The JNIHandle
 * constructor wraps an existing Java exception without creating a new one.
 */
namespace javax.jms{
	using System;
	using System.Runtime.InteropServices;
	using Codemesh.JuggerNET;
	
    [GuidAttribute("9470b528-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterfaceAttribute(ClassInterfaceType.AutoDual)]
    [JuggerNETProxyType(IsLeafType=true,JavaName="javax.jms.ResourceAllocationException",CodegenVersion="3.3.13.2612")]
	public class ResourceAllocationException : JMSException{
		
		// --- java method "<init>" ---
		
		private static JavaMethod ResourceAllocationExceptionFld_0;
		
		// --- java method "<init>" ---
		
		private static JavaMethod ResourceAllocationExceptionFld_1;
		
		private static JavaClass _cmj_theClass;
		
		static ResourceAllocationException(){
			_cmj_theClass = JavaClass.RegisterClass("javax/jms/ResourceAllocationException",
					typeof(ResourceAllocationException));
			// The two Strings in this descriptor are the reason and the error code, in that order.
			ResourceAllocationExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(ResourceAllocationException),
					"<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false, false);
			ResourceAllocationExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(ResourceAllocationException),
					"<init>", "(Ljava/lang/String;)V", false, false);
		}
		
		public ResourceAllocationException(JNIHandle jobj) : 
				base(jobj) {
		}
		
		/// <summary>
		/// The Add order must match ResourceAllocationExceptionFld_0's descriptor: reason first,
		/// then errorCode.
		/// </summary>
		public ResourceAllocationException(string reason, string errorCode) : 
				base(JNIHandle.NULL) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[2];
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(reason).Add(errorCode)) {
				// perform the call
				base.JObject = (long) (IntPtr) ResourceAllocationExceptionFld_0.CallObject(this, javamArgs);
			}
		}
		
		public ResourceAllocationException(string reason) : 
				base(JNIHandle.NULL) {
			// construct the argument wrapper
			jvalue[] jargs = new jvalue[1];
			using(JavaMethodArguments javamArgs = new JavaMethodArguments(jargs).Add(reason)) {
				// perform the call
				base.JObject = (long) (IntPtr) ResourceAllocationExceptionFld_1.CallObject(this, javamArgs);
			}
		}
	}
}
