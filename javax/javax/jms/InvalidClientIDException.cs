/*
 * Exposes the Java JMS InvalidClientIDException to .NET as a JMSException subtype. The static
 * constructor binds both Java constructors. The .NET constructors start with an empty handle, call
 * the matching Java constructor and store the object it returns. The handle constructor wraps an
 * existing Java exception instead.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;

namespace javax.jms
{
// javax.jms.InvalidClientIDExceptionは指定されたことに基づいて作成されたコード。
[JuggerNETProxyTypeAttribute(IsLeafType = true, CodegenVersion="3.3.13.2612", JavaName="javax.jms.InvalidClientIDException")]
[Guid("9bdf5b37-4e4b-4734-9a52-ff2784a96fba")]
[ClassInterface(ClassInterfaceType.AutoDual)]
public class InvalidClientIDException : javax.jms.JMSException
{
	private static JavaClass _cmj_theClass;
	private static JavaMethod InvalidClientIDExceptionFld_0;
	private static JavaMethod InvalidClientIDExceptionFld_1;

	static InvalidClientIDException()
	{
		_cmj_theClass = JavaClass.RegisterClass("javax/jms/InvalidClientIDException", typeof(javax.jms.InvalidClientIDException));
		InvalidClientIDExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(javax.jms.InvalidClientIDException), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false, false);
		InvalidClientIDExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(javax.jms.InvalidClientIDException), "<init>", "(Ljava/lang/String;)V", false, false);		
	}

    public InvalidClientIDException(JNIHandle jobj) : base(jobj) {}

    public InvalidClientIDException(System.String reason, System.String errorCode) :
	    base(JNIHandle.NULL)
    {
	    // Allocates one slot per parameter. Arguments are added in descriptor order, reason then
	    // errorCode, and the holder is disposed once the Java object exists.
	    jvalue[] jargs = new jvalue[2];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(reason);
		    margs.Add(errorCode);
		    this.JObject = InvalidClientIDExceptionFld_0.CallObject(this, margs);
	    }
    }

    public InvalidClientIDException(System.String reason) :
	    base(JNIHandle.NULL)
    {
	    // Follows the same pattern with the single-String constructor binding.
	    jvalue[] jargs = new jvalue[1];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(reason);
		    this.JObject = InvalidClientIDExceptionFld_1.CallObject(this, margs);
	    }
    }
}
}
