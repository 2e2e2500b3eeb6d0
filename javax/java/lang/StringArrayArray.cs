/*
 * Represents a Java String[][] as a .NET proxy whose elements are StringArray proxies. The static
 * constructor registers the outer and element array classes and binds the array constructor. The
 * size constructor, the indexer and the implicit conversion then create the Java array and move
 * its rows one at a time.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;

namespace java.lang
{
// java.lang.StringArrayArrayは指定されたことに基づいて作成されたコード。
[Guid("3e45f0d8-4e4b-4734-9a52-ff2784a96fba")]
[JuggerNETProxyTypeAttribute(IsLeafType = true, CodegenVersion="3.3.13.2612", JavaName="[[Ljava/lang/String;")]
[ClassInterface(ClassInterfaceType.AutoDual)]
public sealed class StringArrayArray : JuggerNETProxyArray, Cloneable, java.io.Serializable
{
	private static JavaClass _cmj_theClass;
	private static JavaClass _cmj_theElementClass;
	private static JavaMethod _cmj_theCtor;

	static StringArrayArray()
	{
	 	// The class is registered before the constructor binding below because that binding
	 	// receives it.
	 	_cmj_theClass = JavaClass.RegisterClass("[[Ljava/lang/String;", typeof(java.lang.StringArrayArray));
		_cmj_theCtor = new JavaMethod(_cmj_theClass, typeof(java.lang.StringArrayArray), "<arrinit>", "L", false);
		_cmj_theElementClass = JavaClass.RegisterClass("[Ljava/lang/String;", typeof(java.lang.StringArray));
	}

	public StringArrayArray(int size) : 
			base(_cmj_theCtor, _cmj_theElementClass, size) { }

	public StringArrayArray(JNIHandle jobject) : base(jobject)
	{ }

	public static StringArrayArray From(JuggerNETProxyArray proxy) 
	{
		if (_cmj_theClass.IsTypeOf((JavaProxy)proxy)) 
		{
			return new StringArrayArray(
						new JNIHandle(((JavaProxy)proxy).JObjectDuplicate));

		}
		return null;
	}

	/// <summary>
	/// Builds a Java array of the same length and copies each row in order, so three items land at
	/// indices 0, 1 and 2. A null array throws at arr.Length.
	/// </summary>
	public static implicit operator StringArrayArray(StringArray[] arr)
	{
		StringArrayArray ret = new StringArrayArray(arr.Length);

		for (int i = 0; i < arr.Length; i++)
		{
			ret.SetElement(i, arr[i]);
		}

		return ret;
	}


	public override int Rank { get { return 2; } }

	/// <summary>
	/// The type of the element that this array contains.
	/// </summary>
	public override Type ElementType { get { return typeof(java.lang.StringArray); } }

	public StringArray this[int index]
	{
		get
		{
			JNIHandle element = GetElement(index);
			// A null Java element is returned as null, not as a proxy around an empty handle.
			if (!element)
				return null;
			else
				return new StringArray(element);
		}
		set
		{
			SetElement(index, value);
			// Ensure that the proxy doesnt get GC-ed during the duration of the 
			// method, to prevent the global refs held by the proxy getting deleted.
			GC.KeepAlive(this);
			GC.KeepAlive(value);
		}
	}
	

}
}
