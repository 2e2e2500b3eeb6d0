/*
 * The abstract Java base of the numeric wrappers; each forwards the four conversions to Java.
 */
namespace java.lang
{
    using global::Codemesh.JuggerNET;

    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.Number")]
    public abstract class Number : Object, java.io.Serializable
    {
        private static JavaClass _cmj_theClass;
        private static JavaMethod intValueFld_0, longValueFld_1, floatValueFld_2, doubleValueFld_3;

        /// <summary>
        /// Runs once before first use: it registers the class under its JVM internal name and binds
        /// the four parameterless conversions by JNI signature, where ()I, ()J, ()F and ()D return
        /// int, long, float and double.
        /// </summary>
        static Number()
        {
            _cmj_theClass = JavaClass.RegisterClass("java/lang/Number", typeof(Number));
            intValueFld_0 = new JavaMethod(_cmj_theClass, typeof(int), "intValue", "()I", false, false);
            longValueFld_1 = new JavaMethod(_cmj_theClass, typeof(long), "longValue", "()J", false, false);
            floatValueFld_2 = new JavaMethod(_cmj_theClass, typeof(float), "floatValue", "()F", false, false);
            doubleValueFld_3 = new JavaMethod(_cmj_theClass, typeof(double), "doubleValue", "()D", false, false);
        }

        /// <summary>
        /// Only subclasses can construct it, each wrapping a handle to an existing Java object.
        /// </summary>
        protected Number(JNIHandle jobj) : base(jobj) {}

        /// <summary>
        /// Each call is made on the wrapped Java object, and since Number's own methods are
        /// abstract, its Java subclass decides the result; for a java.lang.Double holding 2.7,
        /// intValue gives 2.
        /// </summary>
        public virtual int intValue() { return intValueFld_0.CallInt(this); }
        public virtual long longValue() { return longValueFld_1.CallLong(this); }
        public virtual float floatValue() { return floatValueFld_2.CallFloat(this); }
        public virtual double doubleValue() { return doubleValueFld_3.CallDouble(this); }
    }
}
