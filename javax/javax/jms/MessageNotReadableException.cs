/*
 * Wraps the Java messaging error raised when a message that is not readable is read, so .NET code
 * can create it as a Java object or receive it as a proxy. The static constructor registers the
 * Java class and looks up its two Java constructors. The .NET constructors call one of them and
 * keep the handle it returns.
 */
using System.Runtime.InteropServices;
using System.Reflection;     // needed for proxy registration
using Codemesh.JuggerNET;    // needed for .NET attributes
using java.lang;

namespace javax.jms {

    [ClassInterface(ClassInterfaceType.AutoDual)]
    [GuidAttribute("b6445874-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(
         CodegenVersion="3.3.13.2612",
         IsLeafType=true,
         JavaName="javax.jms.MessageNotReadableException"
    )]
    public class MessageNotReadableException : JMSException {
        #region Constructors

        /// <summary>
        /// Direct wrap constructor.
        /// </summary>
        public MessageNotReadableException(JNIHandle jobj) : base (jobj)
        {}

        /// <summary>
        /// Starts the base proxy with a null handle, then runs the Java constructor and stores the
        /// new object's handle in JObject. reason and errorCode are added in the order of the
        /// (String,String) signature.
        /// </summary>
        public MessageNotReadableException(string reason, string errorCode) : base(JNIHandle.NULL) {
            jvalue[] args = new jvalue[2];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(reason)
                                                .Add(errorCode)
                  ) {
                this.JObject = (long)(System.IntPtr)MessageNotReadableExceptionFld_0.CallObject(this, jargs);
                return;
            }
        }

        public MessageNotReadableException(string reason) : base(JNIHandle.NULL) {
            jvalue[] args = new jvalue[1];
            using (JavaMethodArguments jargs = new JavaMethodArguments(args)
                                                .Add(reason)
                  ) {
                this.JObject = (long)(System.IntPtr)MessageNotReadableExceptionFld_1.CallObject(this, jargs);
                return;
            }
        }


        #endregion

        #region Class proxy impl

        static MessageNotReadableException() {
            _cmj_theClass = JavaClass.RegisterClass("javax/jms/MessageNotReadableException", typeof(MessageNotReadableException));
            // <init> is the JNI name for a constructor. The two handles differ only in their
            // signatures.
            MessageNotReadableExceptionFld_0 = new JavaMethod(_cmj_theClass, typeof(MessageNotReadableException), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false, false);
            MessageNotReadableExceptionFld_1 = new JavaMethod(_cmj_theClass, typeof(MessageNotReadableException), "<init>", "(Ljava/lang/String;)V", false, false);
        }

        private static JavaClass  _cmj_theClass;
        private static JavaMethod MessageNotReadableExceptionFld_0;
        private static JavaMethod MessageNotReadableExceptionFld_1;
        #endregion
    }
}
