/*
 * Static .NET entry points to Java's reflective array helpers. Each public method packs its
 * arguments into a JavaMethodArguments buffer and forwards them to the matching static Java method
 * through a JavaMethod handle that is built once for the class. Every handle hangs off the single
 * JavaClass kept in _cmj_theClass, so that registration must exist before any handle is created.
 * Arrays cross the boundary as plain object references: newInstance creates one in the JVM,
 * getLength and the get family read from it, and the set family writes into it. Apart from these
 * shared handles, no state is kept between calls.
 */
using System;

namespace java.lang.reflect
{
	/// <summary>
	/// The class is sealed and its methods are all static forwarders. The instance constructor
	/// exists only to wrap a handle, since Java's own Array class cannot be instantiated.
	/// </summary>
	[Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(IsLeafType=true, CodegenVersion="3.3.13.2612", JavaName="java.lang.reflect.Array")]
	[System.Runtime.InteropServices.GuidAttribute("72de77f5-4e4b-4734-9a52-ff2784a96fba")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
	public sealed class Array : java.lang.Object
	{
		#region Statics ---------------------------------------------------------------
		/// <summary>
		/// C# runs static field initializers in textual order, so this registration must stay above
		/// every JavaMethod field below. If it were moved lower, those fields would be built with a
		/// null class.
		/// </summary>
		static Codemesh.JuggerNET.JavaClass _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/lang/reflect/Array", typeof(java.lang.reflect.Array));
		#region newInstance( Class, int) [static]
		/// <summary>
		/// The descriptor (Ljava/lang/Class;I)Ljava/lang/Object; selects the one-dimensional
		/// overload. The descriptor, not the name, tells the two newInstance handles apart, so each
		/// must match its Java signature exactly.
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod newInstanceFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "newInstance", "(Ljava/lang/Class;I)Ljava/lang/Object;", true, false);
		#endregion
		#region newInstance( Class, int[]) [static]
		private static Codemesh.JuggerNET.JavaMethod newInstanceFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "newInstance", "(Ljava/lang/Class;[I)Ljava/lang/Object;", true, false);
		#endregion
		#region getLength( Object) [static]
		/// <summary>
		/// The declared return type, int, must agree with the CallInt that getLength uses. The same
		/// pairing of declared type and Call method holds for every handle below, for example bool
		/// with CallBool and double with CallDouble.
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod getLengthFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getLength", "(Ljava/lang/Object;)I", true, false);
		#endregion
		#region get( Object, int) [static]
		private static Codemesh.JuggerNET.JavaMethod getFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(object), "get", "(Ljava/lang/Object;I)Ljava/lang/Object;", true, false);
		#endregion
		#region getBoolean( Object, int) [static]
		private static Codemesh.JuggerNET.JavaMethod getBooleanFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "getBoolean", "(Ljava/lang/Object;I)Z", true, false);
		#endregion
		#region getByte( Object, int) [static]
		private static Codemesh.JuggerNET.JavaMethod getByteFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(byte), "getByte", "(Ljava/lang/Object;I)B", true, false);
		#endregion
		#region getChar( Object, int) [static]
		/// <summary>
		/// A Java char is a 16-bit UTF-16 unit, the same width as a .NET char, so the C descriptor
		/// maps onto char directly.
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod getCharFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(char), "getChar", "(Ljava/lang/Object;I)C", true, false);
		#endregion
		#region getShort( Object, int) [static]
		private static Codemesh.JuggerNET.JavaMethod getShortFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(short), "getShort", "(Ljava/lang/Object;I)S", true, false);
		#endregion
		#region getInt( Object, int) [static]
		private static Codemesh.JuggerNET.JavaMethod getIntFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "getInt", "(Ljava/lang/Object;I)I", true, false);
		#endregion
		#region getLong( Object, int) [static]
		private static Codemesh.JuggerNET.JavaMethod getLongFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "getLong", "(Ljava/lang/Object;I)J", true, false);
		#endregion
		#region getFloat( Object, int) [static]
		private static Codemesh.JuggerNET.JavaMethod getFloatFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(float), "getFloat", "(Ljava/lang/Object;I)F", true, false);
		#endregion
		#region getDouble( Object, int) [static]
		private static Codemesh.JuggerNET.JavaMethod getDoubleFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(double), "getDouble", "(Ljava/lang/Object;I)D", true, false);
		#endregion
		#region set( Object, int, Object) [static]
		/// <summary>
		/// Every set handle returns void (V) and takes the element value last. The descriptor
		/// letter for that value (Z, B, C, S, I, J, F, D) fixes which Java setter is bound.
		/// </summary>
		private static Codemesh.JuggerNET.JavaMethod setFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "set", "(Ljava/lang/Object;ILjava/lang/Object;)V", true, false);
		#endregion
		#region setBoolean( Object, int, bool) [static]
		private static Codemesh.JuggerNET.JavaMethod setBooleanFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setBoolean", "(Ljava/lang/Object;IZ)V", true, false);
		#endregion
		#region setByte( Object, int, byte) [static]
		private static Codemesh.JuggerNET.JavaMethod setByteFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setByte", "(Ljava/lang/Object;IB)V", true, false);
		#endregion
		#region setChar( Object, int, char) [static]
		private static Codemesh.JuggerNET.JavaMethod setCharFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setChar", "(Ljava/lang/Object;IC)V", true, false);
		#endregion
		#region setShort( Object, int, short) [static]
		private static Codemesh.JuggerNET.JavaMethod setShortFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setShort", "(Ljava/lang/Object;IS)V", true, false);
		#endregion
		#region setInt( Object, int, int) [static]
		private static Codemesh.JuggerNET.JavaMethod setIntFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setInt", "(Ljava/lang/Object;II)V", true, false);
		#endregion
		#region setLong( Object, int, long) [static]
		private static Codemesh.JuggerNET.JavaMethod setLongFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setLong", "(Ljava/lang/Object;IJ)V", true, false);
		#endregion
		#region setFloat( Object, int, float) [static]
		private static Codemesh.JuggerNET.JavaMethod setFloatFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setFloat", "(Ljava/lang/Object;IF)V", true, false);
		#endregion
		#region setDouble( Object, int, double) [static]
		private static Codemesh.JuggerNET.JavaMethod setDoubleFld_20 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(void), "setDouble", "(Ljava/lang/Object;ID)V", true, false);
		#endregion
		#endregion
		#region Constructors & initializers -------------------------------------------
		/// <summary>
		/// Wraps an existing Java object handle. None of the static methods uses an instance.
		/// </summary>
		public Array( Codemesh.JuggerNET.JNIHandle jobj) : base(jobj) { }
		#endregion

		#region Bound Methods ---------------------------------------------------------
		#region static Object newInstance( java.lang.Class componentType, int length)
		/// <summary>
		/// Creates a Java array whose element type is componentType. For example, int.class with
		/// length 4 yields a Java int[4]. Java rejects a negative length with
		/// NegativeArraySizeException.
		/// </summary>
		public static object newInstance( java.lang.Class componentType, int length)
		{
			// The jvalue buffer is sized to the argument count, two here. The Add calls fill it in
			// the same order as the descriptor's parameters, so reordering them would misplace the
			// arguments.
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			// The using block disposes of the argument wrapper as soon as the call returns or
			// throws.
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(componentType).Add(length))
			{
				// The target is null because the bound Java method is static.
				return newInstanceFld_0.CallObject(null, typeof(object), false, _cmjargs_);
			}
		}
		#endregion
		#region static Object newInstance( java.lang.Class componentType, Codemesh.JuggerNET.intArray dimensions)
		/// <summary>
		/// Each entry of dimensions gives the length of one level. For example, componentType
		/// int.class with dimensions {2, 3} yields int[2][3]. Java rejects an empty dimensions
		/// array with IllegalArgumentException and a negative entry with
		/// NegativeArraySizeException.
		/// </summary>
		public static object newInstance( java.lang.Class componentType, Codemesh.JuggerNET.intArray dimensions)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(componentType).Add(dimensions))
			{
				return newInstanceFld_1.CallObject(null, typeof(object), false, _cmjargs_);
			}
		}
		#endregion
		#region static int getLength( Object array)
		/// <summary>
		/// Java throws IllegalArgumentException when array is not an array object. For an int[4]
		/// the result is 4, and for an empty array it is 0.
		/// </summary>
		public static int getLength( object array)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[1];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array))
			{
				// A null target again, since getLength is static on the Java side. The int comes
				// back directly from CallInt.
				return getLengthFld_2.CallInt(null, _cmjargs_);
			}
		}
		#endregion
		#region static Object get( Object array, int index)
		/// <summary>
		/// Java boxes a primitive element in its wrapper class before returning it. The typed
		/// getters below return the value without that wrapper.
		/// </summary>
		public static object get( object array, int index)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index))
			{
				return getFld_3.CallObject(null, typeof(object), false, _cmjargs_);
			}
		}
		#endregion
		#region static bool getBoolean( Object array, int index)
		/// <summary>
		/// getBoolean accepts only a boolean[]. Java does not convert numeric elements to boolean.
		/// </summary>
		public static bool getBoolean( object array, int index)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index))
			{
				return getBooleanFld_4.CallBool(null, _cmjargs_);
			}
		}
		#endregion
		#region static byte getByte( Object array, int index)
		public static byte getByte( object array, int index)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index))
			{
				return getByteFld_5.CallByte(null, _cmjargs_);
			}
		}
		#endregion
		#region static char getChar( Object array, int index)
		public static char getChar( object array, int index)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index))
			{
				return getCharFld_6.CallChar(null, _cmjargs_);
			}
		}
		#endregion
		#region static short getShort( Object array, int index)
		public static short getShort( object array, int index)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index))
			{
				return getShortFld_7.CallShort(null, _cmjargs_);
			}
		}
		#endregion
		#region static int getInt( Object array, int index)
		/// <summary>
		/// Java widens smaller primitives, so getInt also reads byte[], short[] and char[]. A
		/// long[] or float[] source fails with IllegalArgumentException.
		/// </summary>
		public static int getInt( object array, int index)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index))
			{
				return getIntFld_8.CallInt(null, _cmjargs_);
			}
		}
		#endregion
		#region static long getLong( Object array, int index)
		/// <summary>
		/// getLong widens byte, short, char and int elements. A float[] or double[] source is
		/// rejected because the conversion would narrow.
		/// </summary>
		public static long getLong( object array, int index)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index))
			{
				return getLongFld_9.CallLong(null, _cmjargs_);
			}
		}
		#endregion
		#region static float getFloat( Object array, int index)
		public static float getFloat( object array, int index)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index))
			{
				return getFloatFld_10.CallFloat(null, _cmjargs_);
			}
		}
		#endregion
		#region static double getDouble( Object array, int index)
		/// <summary>
		/// getDouble accepts every numeric array type, since each of them widens to double.
		/// </summary>
		public static double getDouble( object array, int index)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[2];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index))
			{
				return getDoubleFld_11.CallDouble(null, _cmjargs_);
			}
		}
		#endregion
		#region static void set( Object array, int index, Object value)
		/// <summary>
		/// For a primitive array, Java unwraps value, so an Integer can be stored in an int[]. A
		/// value whose type cannot be unwrapped and widened to the element type raises
		/// IllegalArgumentException.
		/// </summary>
		public static void set( object array, int index, object value)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[3];
			// Three slots are filled, for array, index and value, in descriptor order.
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index).Add(value))
			{
				setFld_12.CallVoid(null, _cmjargs_);
			}
		}
		#endregion
		#region static void setBoolean( Object array, int index, bool z)
		public static void setBoolean( object array, int index, bool z)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[3];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index).Add(z))
			{
				setBooleanFld_13.CallVoid(null, _cmjargs_);
			}
		}
		#endregion
		#region static void setByte( Object array, int index, byte b)
		public static void setByte( object array, int index, byte b)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[3];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index).Add(b))
			{
				setByteFld_14.CallVoid(null, _cmjargs_);
			}
		}
		#endregion
		#region static void setChar( Object array, int index, char c)
		public static void setChar( object array, int index, char c)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[3];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index).Add(c))
			{
				setCharFld_15.CallVoid(null, _cmjargs_);
			}
		}
		#endregion
		#region static void setShort( Object array, int index, short s)
		public static void setShort( object array, int index, short s)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[3];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index).Add(s))
			{
				setShortFld_16.CallVoid(null, _cmjargs_);
			}
		}
		#endregion
		#region static void setInt( Object array, int index, int i)
		/// <summary>
		/// Java widens the value to the element type, so setInt fills int, long, float and double
		/// arrays, but not a byte[] or a short[].
		/// </summary>
		public static void setInt( object array, int index, int i)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[3];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index).Add(i))
			{
				setIntFld_17.CallVoid(null, _cmjargs_);
			}
		}
		#endregion
		#region static void setLong( Object array, int index, long l)
		/// <summary>
		/// A long only widens to float or double, so setLong rejects int[] and smaller element
		/// types.
		/// </summary>
		public static void setLong( object array, int index, long l)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[3];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index).Add(l))
			{
				setLongFld_18.CallVoid(null, _cmjargs_);
			}
		}
		#endregion
		#region static void setFloat( Object array, int index, float f)
		public static void setFloat( object array, int index, float f)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[3];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index).Add(f))
			{
				setFloatFld_19.CallVoid(null, _cmjargs_);
			}
		}
		#endregion
		#region static void setDouble( Object array, int index, double d)
		/// <summary>
		/// A double widens to nothing, so setDouble only writes into a double[].
		/// </summary>
		public static void setDouble( object array, int index, double d)
		{
			Codemesh.JuggerNET.jvalue[] _cmjArgutils_ = new Codemesh.JuggerNET.jvalue[3];
			using( Codemesh.JuggerNET.JavaMethodArguments _cmjargs_ = new Codemesh.JuggerNET.JavaMethodArguments( _cmjArgutils_).Add(array).Add(index).Add(d))
			{
				// An index outside 0 to length minus 1 raises Java's
				// ArrayIndexOutOfBoundsException inside this call, as it does for every getter and
				// setter above.
				setDoubleFld_20.CallVoid(null, _cmjargs_);
			}
		}
		#endregion
		#endregion
	}
}
