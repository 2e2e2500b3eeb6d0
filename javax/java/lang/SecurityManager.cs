using System;

namespace java.lang
{
    using Codemesh.JuggerNET;
    using Codemesh.JuggerNET.JNI;
    #if NET_1_1
    #endif


    //===========================================================================
    // public class SecurityManager : Object
    //===========================================================================
    [JuggerNETProxyType(
        CodegenVersion="3.3.13.2612",
        JavaName="java.lang.SecurityManager",
        IsLeafType=true)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
    [System.Runtime.InteropServices.GuidAttribute("7ad9fb08-4e4b-4734-9a52-ff2784a96fba")]
    public class SecurityManager : Object
    {
        //-----------------------------------------------------------------------
        // Constructors
        //-----------------------------------------------------------------------

        public SecurityManager(JNIHandle jobj)
            : base(jobj)
        {
        }

        //-----------------------------------------------------------------------
        // Methods
        //-----------------------------------------------------------------------

        public SecurityManager()
            : base(JNIHandle.NULL)
        {
            this.JObject = (System.Int64) SecurityManagerFld_0.CallObject(this);
        }

        public bool getInCheck()
        {
            return getInCheckFld_1.CallBool(this);
        }

        public object getSecurityContext()
        {
            return getSecurityContextFld_2.CallObject(this, typeof(object), false);
        }

        public void checkCreateClassLoader()
        {
            checkCreateClassLoaderFld_3.CallVoid(this);
        }

        public void checkExit(int status)
        {
            checkExitFld_4.CallVoid(this, status);
        }

        public void checkExec(string cmd)
        {
            checkExecFld_5.CallVoid(this, cmd);
        }

        public void checkLink(string lib)
        {
            checkLinkFld_6.CallVoid(this, lib);
        }

        public void checkRead(string file)
        {
            checkReadFld_7.CallVoid(this, file);
        }

        public void checkRead(string file, object context)
        {
            jvalue[] parameters = new jvalue[2];
            using (JavaMethodArguments cmj_arg = new JavaMethodArguments(parameters)
                .Add(file)
                .Add(context))
            {
                checkReadFld_8.CallVoid(this, cmj_arg);
            }
        }

        public void checkWrite(string file)
        {
            checkWriteFld_9.CallVoid(this, file);
        }

        public void checkDelete(string file)
        {
            checkDeleteFld_10.CallVoid(this, file);
        }

        public void checkConnect(string host, int port)
        {
            jvalue[] parameters = new jvalue[2];
            using (JavaMethodArguments cmj_arg = new JavaMethodArguments(parameters)
                .Add(host)
                .Add(port))
            {
                checkConnectFld_11.CallVoid(this, cmj_arg);
            }
        }

        public void checkConnect(string host, int port, object context)
        {
            jvalue[] parameters = new jvalue[3];
            using (JavaMethodArguments cmj_arg = new JavaMethodArguments(parameters)
                .Add(host)
                .Add(port)
                .Add(context))
            {
                checkConnectFld_12.CallVoid(this, cmj_arg);
            }
        }

        public void checkListen(int port)
        {
            checkListenFld_13.CallVoid(this, port);
        }

        public void checkAccept(string host, int port)
        {
            jvalue[] parameters = new jvalue[2];
            using (JavaMethodArguments cmj_arg = new JavaMethodArguments(parameters)
                .Add(host)
                .Add(port))
            {
                checkAcceptFld_14.CallVoid(this, cmj_arg);
            }
        }

        public void checkPropertiesAccess()
        {
            checkPropertiesAccessFld_15.CallVoid(this);
        }

        public void checkPropertyAccess(string key)
        {
            checkPropertyAccessFld_16.CallVoid(this, key);
        }

        public bool checkTopLevelWindow(object window)
        {
            jvalue[] parameters = new jvalue[1];
            using (JavaMethodArguments cmj_arg = new JavaMethodArguments(parameters)
                .Add(window))
            {
                return checkTopLevelWindowFld_17.CallBool(this, cmj_arg);
            }
        }

        public void checkPrintJobAccess()
        {
            checkPrintJobAccessFld_18.CallVoid(this);
        }

        public void checkSystemClipboardAccess()
        {
            checkSystemClipboardAccessFld_19.CallVoid(this);
        }

        public void checkAwtEventQueueAccess()
        {
            checkAwtEventQueueAccessFld_20.CallVoid(this);
        }

        public void checkPackageAccess(string pkg)
        {
            checkPackageAccessFld_21.CallVoid(this, pkg);
        }

        public void checkPackageDefinition(string pkg)
        {
            checkPackageDefinitionFld_22.CallVoid(this, pkg);
        }

        public void checkSetFactory()
        {
            checkSetFactoryFld_23.CallVoid(this);
        }

        public void checkMemberAccess(Class clazz, int which)
        {
            jvalue[] parameters = new jvalue[2];
            using (JavaMethodArguments cmj_arg = new JavaMethodArguments(parameters)
                .Add(clazz)
                .Add(which))
            {
                checkMemberAccessFld_24.CallVoid(this, cmj_arg);
            }
        }

        public void checkSecurityAccess(string target)
        {
            checkSecurityAccessFld_25.CallVoid(this, target);
        }

        //-----------------------------------------------------------------------
        // JuggerNET JavaClass object
        //-----------------------------------------------------------------------
        private static JavaClass _cmj_theClass;

        static SecurityManager()
        {
            _cmj_theClass = JavaClass.RegisterClass(
                "java/lang/SecurityManager",
                typeof(SecurityManager));

            SecurityManagerFld_0 = new JavaMethod(_cmj_theClass,
                typeof(SecurityManager),
                "<init>",
                "()V",
                false,
                false);

            getInCheckFld_1 = new JavaMethod(_cmj_theClass,
                typeof(System.Boolean),
                "getInCheck",
                "()Z",
                false,
                false);

            getSecurityContextFld_2 = new JavaMethod(_cmj_theClass,
                typeof(object),
                "getSecurityContext",
                "()Ljava/lang/Object;",
                false,
                false);

            checkCreateClassLoaderFld_3 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkCreateClassLoader",
                "()V",
                false,
                false);

            checkExitFld_4 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkExit",
                "(I)V",
                false,
                false);

            checkExecFld_5 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkExec",
                "(Ljava/lang/String;)V",
                false,
                false);

            checkLinkFld_6 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkLink",
                "(Ljava/lang/String;)V",
                false,
                false);

            checkReadFld_7 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkRead",
                "(Ljava/lang/String;)V",
                false,
                false);

            checkReadFld_8 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkRead",
                "(Ljava/lang/String;Ljava/lang/Object;)V",
                false,
                false);

            checkWriteFld_9 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkWrite",
                "(Ljava/lang/String;)V",
                false,
                false);

            checkDeleteFld_10 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkDelete",
                "(Ljava/lang/String;)V",
                false,
                false);

            checkConnectFld_11 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkConnect",
                "(Ljava/lang/String;I)V",
                false,
                false);

            checkConnectFld_12 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkConnect",
                "(Ljava/lang/String;ILjava/lang/Object;)V",
                false,
                false);

            checkListenFld_13 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkListen",
                "(I)V",
                false,
                false);

            checkAcceptFld_14 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkAccept",
                "(Ljava/lang/String;I)V",
                false,
                false);

            checkPropertiesAccessFld_15 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkPropertiesAccess",
                "()V",
                false,
                false);

            checkPropertyAccessFld_16 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkPropertyAccess",
                "(Ljava/lang/String;)V",
                false,
                false);

            checkTopLevelWindowFld_17 = new JavaMethod(_cmj_theClass,
                typeof(System.Boolean),
                "checkTopLevelWindow",
                "(Ljava/lang/Object;)Z",
                false,
                false);

            checkPrintJobAccessFld_18 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkPrintJobAccess",
                "()V",
                false,
                false);

            checkSystemClipboardAccessFld_19 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkSystemClipboardAccess",
                "()V",
                false,
                false);

            checkAwtEventQueueAccessFld_20 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkAwtEventQueueAccess",
                "()V",
                false,
                false);

            checkPackageAccessFld_21 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkPackageAccess",
                "(Ljava/lang/String;)V",
                false,
                false);

            checkPackageDefinitionFld_22 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkPackageDefinition",
                "(Ljava/lang/String;)V",
                false,
                false);

            checkSetFactoryFld_23 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkSetFactory",
                "()V",
                false,
                false);

            checkMemberAccessFld_24 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkMemberAccess",
                "(Ljava/lang/Class;I)V",
                false,
                false);

            checkSecurityAccessFld_25 = new JavaMethod(_cmj_theClass,
                typeof(void),
                "checkSecurityAccess",
                "(Ljava/lang/String;)V",
                false,
                false);

        }

        private static JavaMethod SecurityManagerFld_0;
        private static JavaMethod getInCheckFld_1;
        private static JavaMethod getSecurityContextFld_2;
        private static JavaMethod checkCreateClassLoaderFld_3;
        private static JavaMethod checkExitFld_4;
        private static JavaMethod checkExecFld_5;
        private static JavaMethod checkLinkFld_6;
        private static JavaMethod checkReadFld_7;
        private static JavaMethod checkReadFld_8;
        private static JavaMethod checkWriteFld_9;
        private static JavaMethod checkDeleteFld_10;
        private static JavaMethod checkConnectFld_11;
        private static JavaMethod checkConnectFld_12;
        private static JavaMethod checkListenFld_13;
        private static JavaMethod checkAcceptFld_14;
        private static JavaMethod checkPropertiesAccessFld_15;
        private static JavaMethod checkPropertyAccessFld_16;
        private static JavaMethod checkTopLevelWindowFld_17;
        private static JavaMethod checkPrintJobAccessFld_18;
        private static JavaMethod checkSystemClipboardAccessFld_19;
        private static JavaMethod checkAwtEventQueueAccessFld_20;
        private static JavaMethod checkPackageAccessFld_21;
        private static JavaMethod checkPackageDefinitionFld_22;
        private static JavaMethod checkSetFactoryFld_23;
        private static JavaMethod checkMemberAccessFld_24;
        private static JavaMethod checkSecurityAccessFld_25;

    } // End of class SecurityManager


} // End of package java.lang
