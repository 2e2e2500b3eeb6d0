namespace java.lang
{
  using System;
  using global::System.Runtime.InteropServices;

  #region CM-generated code (Do not edit this section)
  [ClassInterface(ClassInterfaceType.None)]
  [Codemesh.JuggerNET.JuggerNETProxyTypeAttribute(CodegenVersion="3.3.13.2612", JavaName="java.lang.Float", IsLeafType=true)]
  [Guid("6d9c847d-4e4b-4734-9a52-ff2784a96fba")]
  public sealed class Float : Number, Comparable
  {
    private static Codemesh.JuggerNET.JavaClass _cmj_theClass;
    private static Codemesh.JuggerNET.JavaMethod FloatFld_0;
    private static Codemesh.JuggerNET.JavaMethod FloatFld_1;
    private static Codemesh.JuggerNET.JavaMethod FloatFld_2;
    private static Codemesh.JuggerNET.JavaMethod ToStringFld_3;
    private static Codemesh.JuggerNET.JavaMethod toHexStringFld_4;
    private static Codemesh.JuggerNET.JavaMethod valueOfFld_5;
    private static Codemesh.JuggerNET.JavaMethod valueOfFld_6;
    private static Codemesh.JuggerNET.JavaMethod parseFloatFld_7;
    private static Codemesh.JuggerNET.JavaMethod isNaNFld_8;
    private static Codemesh.JuggerNET.JavaMethod isInfiniteFld_9;
    private static Codemesh.JuggerNET.JavaMethod isNaNFld_10;
    private static Codemesh.JuggerNET.JavaMethod isInfiniteFld_11;
    private static Codemesh.JuggerNET.JavaMethod byteValueFld_12;
    private static Codemesh.JuggerNET.JavaMethod shortValueFld_13;
    private static Codemesh.JuggerNET.JavaMethod intValueFld_14;
    private static Codemesh.JuggerNET.JavaMethod longValueFld_15;
    private static Codemesh.JuggerNET.JavaMethod floatValueFld_16;
    private static Codemesh.JuggerNET.JavaMethod doubleValueFld_17;
    private static Codemesh.JuggerNET.JavaMethod floatToIntBitsFld_18;
    private static Codemesh.JuggerNET.JavaMethod floatToRawIntBitsFld_19;
    private static Codemesh.JuggerNET.JavaMethod intBitsToFloatFld_20;
    private static Codemesh.JuggerNET.JavaMethod compareToFld_21;
    private static Codemesh.JuggerNET.JavaMethod compareFld_22;
    private static Codemesh.JuggerNET.JavaMethod compareToFld_23;
    private static Codemesh.JuggerNET.JavaField _cmj_POSITIVE_INFINITY;
    private static Codemesh.JuggerNET.JavaField _cmj_NEGATIVE_INFINITY;
    private static Codemesh.JuggerNET.JavaField _cmj_NaN;
    private static Codemesh.JuggerNET.JavaField _cmj_MAX_VALUE;
    private static Codemesh.JuggerNET.JavaField _cmj_MIN_VALUE;
    private static Codemesh.JuggerNET.JavaField _cmj_SIZE;
    private static Codemesh.JuggerNET.JavaField _cmj_TYPE;
    static Float()
    {
      _cmj_theClass = Codemesh.JuggerNET.JavaClass.RegisterClass("java/lang/Float", typeof(java.lang.Float));
      FloatFld_0 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Float), "<init>", "(F)V", false, false);
      FloatFld_1 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Float), "<init>", "(D)V", false, false);
      FloatFld_2 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Float), "<init>", "(Ljava/lang/String;)V", false, false);
      ToStringFld_3 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "toString", "(F)Ljava/lang/String;", true, false);
      toHexStringFld_4 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(string), "toHexString", "(F)Ljava/lang/String;", true, false);
      valueOfFld_5 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Float), "valueOf", "(Ljava/lang/String;)Ljava/lang/Float;", true, false);
      valueOfFld_6 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(java.lang.Float), "valueOf", "(F)Ljava/lang/Float;", true, false);
      parseFloatFld_7 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(float), "parseFloat", "(Ljava/lang/String;)F", true, false);
      isNaNFld_8 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "isNaN", "(F)Z", true, false);
      isInfiniteFld_9 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "isInfinite", "(F)Z", true, false);
      isNaNFld_10 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "isNaN", "()Z", false, false);
      isInfiniteFld_11 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(bool), "isInfinite", "()Z", false, false);
      byteValueFld_12 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(byte), "byteValue", "()B", false, false);
      shortValueFld_13 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(short), "shortValue", "()S", false, false);
      intValueFld_14 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "intValue", "()I", false, false);
      longValueFld_15 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(long), "longValue", "()J", false, false);
      floatValueFld_16 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(float), "floatValue", "()F", false, false);
      doubleValueFld_17 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(double), "doubleValue", "()D", false, false);
      floatToIntBitsFld_18 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "floatToIntBits", "(F)I", true, false);
      floatToRawIntBitsFld_19 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "floatToRawIntBits", "(F)I", true, false);
      intBitsToFloatFld_20 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(float), "intBitsToFloat", "(I)F", true, false);
      compareToFld_21 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Float;)I", false, false);
      compareFld_22 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "compare", "(FF)I", true, false);
      compareToFld_23 = new Codemesh.JuggerNET.JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Object;)I", false, false);
      _cmj_POSITIVE_INFINITY = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(float), "POSITIVE_INFINITY", "F", true, true);
      _cmj_NEGATIVE_INFINITY = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(float), "NEGATIVE_INFINITY", "F", true, true);
      _cmj_NaN = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(float), "NaN", "F", true, true);
      _cmj_MAX_VALUE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(float), "MAX_VALUE", "F", true, true);
      _cmj_MIN_VALUE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(float), "MIN_VALUE", "F", true, true);
      _cmj_SIZE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(int), "SIZE", "I", true, true);
      _cmj_TYPE = new Codemesh.JuggerNET.JavaField(_cmj_theClass, typeof(java.lang.Class), "TYPE", "Ljava/lang/Class;", true, true);
    }

    public Float(Codemesh.JuggerNET.JNIHandle jobj)
      : base (jobj)
    {}

    public Float(float value)
      : base (Codemesh.JuggerNET.JNIHandle.NULL)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args0 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs0 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args0).Add(value))
        base.JObject = (long)FloatFld_0.CallObject(this, _cmj_jmargs0);
    }

    public Float(double value)
      : base (Codemesh.JuggerNET.JNIHandle.NULL)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args1 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs1 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args1).Add(value))
        base.JObject = (long)FloatFld_1.CallObject(this, _cmj_jmargs1);
    }

    public Float(string s)
      : base (Codemesh.JuggerNET.JNIHandle.NULL)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args2 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs2 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args2).Add((object)s))
        base.JObject = (long)FloatFld_2.CallObject(this, _cmj_jmargs2);
    }

    public static float POSITIVE_INFINITY 
    {
      get
      {
        float value = _cmj_POSITIVE_INFINITY.staticfloatValue;
        return value;
      }
    }

    public static float NEGATIVE_INFINITY 
    {
      get
      {
        float value = _cmj_NEGATIVE_INFINITY.staticfloatValue;
        return value;
      }
    }

    public static float NaN 
    {
      get
      {
        float value = _cmj_NaN.staticfloatValue;
        return value;
      }
    }

    public static float MAX_VALUE 
    {
      get
      {
        float value = _cmj_MAX_VALUE.staticfloatValue;
        return value;
      }
    }

    public static float MIN_VALUE 
    {
      get
      {
        float value = _cmj_MIN_VALUE.staticfloatValue;
        return value;
      }
    }

    public static int SIZE 
    {
      get
      {
        int value = _cmj_SIZE.staticintValue;
        return value;
      }
    }

    public static java.lang.Class TYPE 
    {
      get
      {
        java.lang.Class value = (java.lang.Class)_cmj_TYPE.staticobjectValue;
        return value;
      }
    }

    public static string ToString(float f)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args3 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs3 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args3).Add(f))
        return ToStringFld_3.CallString(null, _cmj_jmargs3);
    }

    public static string toHexString(float f)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args4 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs4 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args4).Add(f))
        return toHexStringFld_4.CallString(null, _cmj_jmargs4);
    }

    public static Float valueOf(string s)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args5 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs5 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args5).Add((object)s))
      {
        if (valueOfFld_5.IsLeafType)
        {
          long _cmj_jobj5 = (long)valueOfFld_5.CallObject(null, _cmj_jmargs5);
          return _cmj_jobj5 == 0 ? null : new java.lang.Float(new Codemesh.JuggerNET.JNIHandle(_cmj_jobj5));
        }
        else
          return (Float)valueOfFld_5.CallObject(null, typeof(java.lang.Float), false, _cmj_jmargs5);
      }
    }

    public static Float valueOf(float f)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args6 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs6 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args6).Add(f))
      {
        if (valueOfFld_6.IsLeafType)
        {
          long _cmj_jobj6 = (long)valueOfFld_6.CallObject(null, _cmj_jmargs6);
          return _cmj_jobj6 == 0 ? null : new java.lang.Float(new Codemesh.JuggerNET.JNIHandle(_cmj_jobj6));
        }
        else
          return (Float)valueOfFld_6.CallObject(null, typeof(java.lang.Float), false, _cmj_jmargs6);
      }
    }

    public static float parseFloat(string s)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args7 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs7 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args7).Add((object)s))
        return parseFloatFld_7.CallFloat(null, _cmj_jmargs7);
    }

    public static bool isNaN(float v)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args8 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs8 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args8).Add(v))
        return isNaNFld_8.CallBool(null, _cmj_jmargs8);
    }

    public static bool isInfinite(float v)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args9 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs9 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args9).Add(v))
        return isInfiniteFld_9.CallBool(null, _cmj_jmargs9);
    }

    public bool isNaN()
    {
      return isNaNFld_10.CallBool(this);
    }

    public bool isInfinite()
    {
      return isInfiniteFld_11.CallBool(this);
    }

    public override int intValue()
    {
      return intValueFld_14.CallInt(this);
    }

    public override long longValue()
    {
      return longValueFld_15.CallLong(this);
    }

    public override float floatValue()
    {
      return floatValueFld_16.CallFloat(this);
    }

    public override double doubleValue()
    {
      return doubleValueFld_17.CallDouble(this);
    }

    public static int floatToIntBits(float value)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args10 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs10 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args10).Add(value))
        return floatToIntBitsFld_18.CallInt(null, _cmj_jmargs10);
    }

    public static int floatToRawIntBits(float value)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args11 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs11 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args11).Add(value))
        return floatToRawIntBitsFld_19.CallInt(null, _cmj_jmargs11);
    }

    public static float intBitsToFloat(int bits)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args12 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs12 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args12).Add(bits))
        return intBitsToFloatFld_20.CallFloat(null, _cmj_jmargs12);
    }

    public int compareTo(Float anotherFloat)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args13 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs13 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args13).Add((object)anotherFloat))
        return compareToFld_21.CallInt(this, _cmj_jmargs13);
    }

    public static int compare(float f1, float f2)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args14 = new Codemesh.JuggerNET.jvalue[2];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs14 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args14).Add(f1).Add(f2))
        return compareFld_22.CallInt(null, _cmj_jmargs14);
    }

    public int compareTo(object arg1)
    {
      Codemesh.JuggerNET.jvalue[] _cmj_args15 = new Codemesh.JuggerNET.jvalue[1];
      using (Codemesh.JuggerNET.JavaMethodArguments _cmj_jmargs15 = new Codemesh.JuggerNET.JavaMethodArguments(_cmj_args15).Add(arg1))
        return compareToFld_23.CallInt(this, _cmj_jmargs15);
    }
  }
  #endregion
}
