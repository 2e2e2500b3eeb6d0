/*
 * Wraps the Java Boolean class so .NET code can create, read and compare Java Boolean objects. The
 * static constructor resolves the Java class once and binds each constructor, method and field by
 * name and JNI signature. Every member then packs its arguments into a jvalue block, invokes the
 * bound handle through the bridge and converts the result back to a .NET value or proxy. Static
 * members pass a null proxy as the target and instance members pass this, so the Java object must
 * exist before any instance method is called.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET; 

namespace java.lang
{
// package java.lang
	[JuggerNETProxyTypeAttribute(IsLeafType = true,
				     CodegenVersion = "3.3.13.2612",
				     JavaName = "java.lang.Boolean")]
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("cb644a09-4e4b-4734-9a52-ff2784a96fba")]
	public sealed class Boolean : Object, java.io.Serializable, Comparable {
		
		/// <summary>
		/// Runs once, before the type is first used. The class must be registered before anything
		/// else, because every JavaMethod and JavaField below is bound against _cmj_theClass.
		/// </summary>
		static Boolean() {
			_cmj_theClass = JavaClass.RegisterClass("java/lang/Boolean",
								typeof(Boolean));
			// "<init>" is the JVM name for a constructor, and "(Z)V" means it takes one boolean
			// and returns nothing. The first flag is false for the instance bindings and true for
			// the static methods parseBoolean, valueOf, toString and getBoolean.
			BooleanFld_0 = new JavaMethod(_cmj_theClass,
						      typeof (Boolean),
						      "<init>",
						      "(Z)V",
						      false, false);
			BooleanFld_1 = new JavaMethod(_cmj_theClass,
						      typeof (Boolean),
						      "<init>",
						      "(Ljava/lang/String;)V",
						      false, false);
			parseBooleanFld_2 = new JavaMethod(_cmj_theClass,
							   typeof (System.Boolean),
							   "parseBoolean",
							   "(Ljava/lang/String;)Z",
							   true, false);
			booleanValueFld_3 = new JavaMethod(_cmj_theClass,
							   typeof (System.Boolean),
							   "booleanValue",
							   "()Z",
							   false, false);
			valueOfFld_4 = new JavaMethod(_cmj_theClass,
						      typeof (Boolean),
						      "valueOf",
						      "(Z)Ljava/lang/Boolean;",
						      true, false);
			valueOfFld_5 = new JavaMethod(_cmj_theClass,
						      typeof (Boolean),
						      "valueOf",
						      "(Ljava/lang/String;)Ljava/lang/Boolean;",
						      true, false);
			ToStringFld_6 = new JavaMethod(_cmj_theClass,
						       typeof (System.String),
						       "toString",
						       "(Z)Ljava/lang/String;",
						       true, false);
			getBooleanFld_7 = new JavaMethod(_cmj_theClass,
							 typeof (System.Boolean),
							 "getBoolean",
							 "(Ljava/lang/String;)Z",
							 true, false);
			compareToFld_8 = new JavaMethod(_cmj_theClass,
							typeof (System.Int32),
							"compareTo",
							"(Ljava/lang/Boolean;)I",
							false, false);
			compareToFld_9 = new JavaMethod(_cmj_theClass,
							typeof (System.Int32),
							"compareTo",
							"(Ljava/lang/Object;)I",
							false, false);
			// TRUE, FALSE and TYPE are bound as Java fields of type Boolean and Class, and are
			// read through the static properties below.
			_cmj_TRUE = new JavaField(_cmj_theClass,
						  typeof(Boolean),
						  "TRUE",
						  "Ljava/lang/Boolean;",
						  true, true);
			_cmj_FALSE = new JavaField(_cmj_theClass,
						   typeof(Boolean),
						   "FALSE",
						   "Ljava/lang/Boolean;",
						   true, true);
			_cmj_TYPE = new JavaField(_cmj_theClass,
						  typeof(Class),
						  "TYPE",
						  "Ljava/lang/Class;",
						  true, true);
		 }
		
		
		// Constructors
		//
		public Boolean (JNIHandle jobj) : base (jobj) {}
		/// <summary>
		/// The base is built with a null handle; the Java constructor then runs and the new
		/// object's handle is stored in JObject. The proxy therefore has no Java object until that
		/// call returns.
		/// </summary>
		public Boolean (System.Boolean value) : base (JNIHandle.NULL)
		
		{
			// There is one jvalue slot per Java argument, and the using block disposes the
			// argument wrapper once the call has returned.
			jvalue[] args = new jvalue [1];
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add (value))
				JObject = (long)(IntPtr)(BooleanFld_0.CallObject((JavaProxy)this, jargs));
		}
		public Boolean (System.String s) : base (JNIHandle.NULL)
		
		{
			jvalue[] args = new jvalue [1];
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add ((object)s))
				JObject = (long)(IntPtr)(BooleanFld_1.CallObject((JavaProxy)this, jargs));
		}
				
		
		/// <summary>
		/// Each read fetches the Java field again and casts it to the proxy type; nothing is cached
		/// on the .NET side.
		/// </summary>
		public static Boolean TRUE
		{
			get{
				Boolean retVal = (Boolean) _cmj_TRUE.staticobjectValue;
				return retVal;
			}
			
		}
		public static Boolean FALSE
		{
			get{
				Boolean retVal = (Boolean) _cmj_FALSE.staticobjectValue;
				return retVal;
			}
			
		}
		public static Class TYPE
		{
			get{
				Class retVal = (Class) _cmj_TYPE.staticobjectValue;
				return retVal;
			}
			
		}
		
		// Methods
		//
		public static System.Boolean parseBoolean (System.String s) {
			// Java returns true only for "true" in any letter case: "TRUE" gives true, while "yes"
			// or null give false.
			jvalue[] args = new jvalue [1];
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add ((object)s))
				return (parseBooleanFld_2.CallBool ((JavaProxy)null,jargs));
		}
		public System.Boolean booleanValue () {
			return (booleanValueFld_3.CallBool ((JavaProxy)this));
		}
		public static Boolean valueOf (System.Boolean b) {
			jvalue[] args = new jvalue [1];
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add (b)) {
				// For a leaf return type the raw handle is wrapped directly, and a zero handle,
				// which is Java null, becomes a C# null. Otherwise the bridge builds a proxy of
				// the requested type.
				if (valueOfFld_4.IsLeafType) {
					long val = (long)(IntPtr)(valueOfFld_4.CallObject ((JavaProxy)null,jargs));
					return (val == 0L)?null:new Boolean (new JNIHandle(val));
				}
				else
					return (Boolean)(valueOfFld_4.CallObject ((JavaProxy)null,typeof (Boolean), false,jargs));
			}
		}
		public static Boolean valueOf (System.String s) {
			jvalue[] args = new jvalue [1];
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add ((object)s)) {
				if (valueOfFld_5.IsLeafType) {
					long val = (long)(IntPtr)(valueOfFld_5.CallObject ((JavaProxy)null,jargs));
					return (val == 0L)?null:new Boolean (new JNIHandle(val));
				}
				else
					return (Boolean)(valueOfFld_5.CallObject ((JavaProxy)null,typeof (Boolean), false,jargs));
			}
		}
		public static System.String ToString (System.Boolean b) {
			jvalue[] args = new jvalue [1];
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add (b))
				return (ToStringFld_6.CallString ((JavaProxy)null,jargs));
		}
		/// <summary>
		/// Java reads the Java system property with this name, not any .NET setting, and yields
		/// true only when that property's value parses as "true".
		/// </summary>
		public static System.Boolean getBoolean (System.String name) {
			jvalue[] args = new jvalue [1];
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add ((object)name))
				return (getBooleanFld_7.CallBool ((JavaProxy)null,jargs));
		}
		/// <summary>
		/// Java orders false before true: TRUE.compareTo(FALSE) is positive, the reverse is
		/// negative, and equal values give 0.
		/// </summary>
		public System.Int32 compareTo (Boolean b) {
			jvalue[] args = new jvalue [1];
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add ((object)b))
				return (compareToFld_8.CallInt ((JavaProxy)this,jargs));
		}
		/// <summary>
		/// Binds the Object-typed Java overload. Java casts the argument to Boolean, so a value of
		/// any other type raises a ClassCastException on the Java side.
		/// </summary>
		public System.Int32 compareTo (object arg1) {
			jvalue[] args = new jvalue [1];
			using (JavaMethodArguments jargs = new JavaMethodArguments (args).Add (arg1))
				return (compareToFld_9.CallInt ((JavaProxy)this,jargs));
		}
		
		// Static construction support
		//
		static Codemesh.JuggerNET.JavaClass _cmj_theClass;
		/// <summary>
		/// Holds one bound handle per Java overload; only the static constructor fills these, and
		/// all instances share them.
		/// </summary>
		static Codemesh.JuggerNET.JavaMethod BooleanFld_0;
		static Codemesh.JuggerNET.JavaMethod BooleanFld_1;
		static Codemesh.JuggerNET.JavaMethod parseBooleanFld_2;
		static Codemesh.JuggerNET.JavaMethod booleanValueFld_3;
		static Codemesh.JuggerNET.JavaMethod valueOfFld_4;
		static Codemesh.JuggerNET.JavaMethod valueOfFld_5;
		static Codemesh.JuggerNET.JavaMethod ToStringFld_6;
		static Codemesh.JuggerNET.JavaMethod getBooleanFld_7;
		static Codemesh.JuggerNET.JavaMethod compareToFld_8;
		static Codemesh.JuggerNET.JavaMethod compareToFld_9;
		static Codemesh.JuggerNET.JavaField _cmj_TRUE;
		static Codemesh.JuggerNET.JavaField _cmj_FALSE;
		static Codemesh.JuggerNET.JavaField _cmj_TYPE;
	}
}
