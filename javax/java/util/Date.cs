/*
 * Gives .NET code a proxy for java.util.Date, whose state stays entirely on the Java side. The
 * static constructor binds every Java constructor and method once, by name and JVM descriptor.
 * Each .NET constructor starts from an empty handle, invokes the matching Java constructor and
 * stores the result. Each member forwards to its binding with this instance's handle. Static
 * members pass null as the target, and calls with object arguments pack them into a
 * JavaMethodArguments holder sized to the argument count.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;

namespace java.util
{
// java.util.Dateは指定されたことに基づいて作成されたコード。
[Guid("43aba819-4e4b-4734-9a52-ff2784a96fba")]
[JuggerNETProxyTypeAttribute(IsLeafType = true, CodegenVersion="3.3.13.2612", JavaName="java.util.Date")]
[ClassInterface(ClassInterfaceType.AutoDual)]
public class Date : java.lang.Object, java.io.Serializable, java.lang.Cloneable, java.lang.Comparable
{
	private static JavaClass _cmj_theClass;
	/// <summary>
	/// DateFld_0 to DateFld_5 match the constructors below in order and differ only by descriptor:
	/// no arguments, a long, three ints, five ints, six ints, and a String.
	/// </summary>
	private static JavaMethod DateFld_0;
	private static JavaMethod DateFld_1;
	private static JavaMethod DateFld_2;
	private static JavaMethod DateFld_3;
	private static JavaMethod DateFld_4;
	private static JavaMethod DateFld_5;
	private static JavaMethod cloneFld_6;
	private static JavaMethod UTCFld_7;
	private static JavaMethod parseFld_8;
	private static JavaMethod getYearFld_9;
	private static JavaMethod setYearFld_10;
	private static JavaMethod getMonthFld_11;
	private static JavaMethod setMonthFld_12;
	private static JavaMethod getDateFld_13;
	private static JavaMethod setDateFld_14;
	private static JavaMethod getDayFld_15;
	private static JavaMethod getHoursFld_16;
	private static JavaMethod setHoursFld_17;
	private static JavaMethod getMinutesFld_18;
	private static JavaMethod setMinutesFld_19;
	private static JavaMethod getSecondsFld_20;
	private static JavaMethod setSecondsFld_21;
	private static JavaMethod getTimeFld_22;
	private static JavaMethod setTimeFld_23;
	private static JavaMethod beforeFld_24;
	private static JavaMethod afterFld_25;
	private static JavaMethod compareToFld_26;
	private static JavaMethod toLocaleStringFld_27;
	private static JavaMethod toGMTStringFld_28;
	private static JavaMethod getTimezoneOffsetFld_29;
	/// <summary>
	/// This second compareTo binding takes Object instead of Date. It backs the
	/// compareTo(System.Object) overload, while compareToFld_26 backs the Date overload.
	/// </summary>
	private static JavaMethod compareToFld_30;

	static Date()
	{
		// Registration comes first because every JavaMethod below is built from this class.
		_cmj_theClass = JavaClass.RegisterClass("java/util/Date", typeof(java.util.Date));
		DateFld_0 = new JavaMethod(_cmj_theClass, typeof(java.util.Date), "<init>", "()V", false, false);
		DateFld_1 = new JavaMethod(_cmj_theClass, typeof(java.util.Date), "<init>", "(J)V", false, false);
		DateFld_2 = new JavaMethod(_cmj_theClass, typeof(java.util.Date), "<init>", "(III)V", false, false);
		DateFld_3 = new JavaMethod(_cmj_theClass, typeof(java.util.Date), "<init>", "(IIIII)V", false, false);
		DateFld_4 = new JavaMethod(_cmj_theClass, typeof(java.util.Date), "<init>", "(IIIIII)V", false, false);
		DateFld_5 = new JavaMethod(_cmj_theClass, typeof(java.util.Date), "<init>", "(Ljava/lang/String;)V", false, false);
		cloneFld_6 = new JavaMethod(_cmj_theClass, typeof(java.lang.Object), "clone", "()Ljava/lang/Object;", false, false);
		// The fifth argument is true only for UTC and parse, the two bindings that are later
		// called with a null target.
		UTCFld_7 = new JavaMethod(_cmj_theClass, typeof(long), "UTC", "(IIIIII)J", true, false);
		parseFld_8 = new JavaMethod(_cmj_theClass, typeof(long), "parse", "(Ljava/lang/String;)J", true, false);
		getYearFld_9 = new JavaMethod(_cmj_theClass, typeof(int), "getYear", "()I", false, false);
		setYearFld_10 = new JavaMethod(_cmj_theClass, typeof(void), "setYear", "(I)V", false, false);
		getMonthFld_11 = new JavaMethod(_cmj_theClass, typeof(int), "getMonth", "()I", false, false);
		setMonthFld_12 = new JavaMethod(_cmj_theClass, typeof(void), "setMonth", "(I)V", false, false);
		getDateFld_13 = new JavaMethod(_cmj_theClass, typeof(int), "getDate", "()I", false, false);
		setDateFld_14 = new JavaMethod(_cmj_theClass, typeof(void), "setDate", "(I)V", false, false);
		getDayFld_15 = new JavaMethod(_cmj_theClass, typeof(int), "getDay", "()I", false, false);
		getHoursFld_16 = new JavaMethod(_cmj_theClass, typeof(int), "getHours", "()I", false, false);
		setHoursFld_17 = new JavaMethod(_cmj_theClass, typeof(void), "setHours", "(I)V", false, false);
		getMinutesFld_18 = new JavaMethod(_cmj_theClass, typeof(int), "getMinutes", "()I", false, false);
		setMinutesFld_19 = new JavaMethod(_cmj_theClass, typeof(void), "setMinutes", "(I)V", false, false);
		getSecondsFld_20 = new JavaMethod(_cmj_theClass, typeof(int), "getSeconds", "()I", false, false);
		setSecondsFld_21 = new JavaMethod(_cmj_theClass, typeof(void), "setSeconds", "(I)V", false, false);
		getTimeFld_22 = new JavaMethod(_cmj_theClass, typeof(long), "getTime", "()J", false, false);
		setTimeFld_23 = new JavaMethod(_cmj_theClass, typeof(void), "setTime", "(J)V", false, false);
		beforeFld_24 = new JavaMethod(_cmj_theClass, typeof(bool), "before", "(Ljava/util/Date;)Z", false, false);
		afterFld_25 = new JavaMethod(_cmj_theClass, typeof(bool), "after", "(Ljava/util/Date;)Z", false, false);
		compareToFld_26 = new JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/util/Date;)I", false, false);
		toLocaleStringFld_27 = new JavaMethod(_cmj_theClass, typeof(System.String), "toLocaleString", "()Ljava/lang/String;", false, false);
		toGMTStringFld_28 = new JavaMethod(_cmj_theClass, typeof(System.String), "toGMTString", "()Ljava/lang/String;", false, false);
		getTimezoneOffsetFld_29 = new JavaMethod(_cmj_theClass, typeof(int), "getTimezoneOffset", "()I", false, false);
		compareToFld_30 = new JavaMethod(_cmj_theClass, typeof(int), "compareTo", "(Ljava/lang/Object;)I", false, false);		
	}

    public Date(JNIHandle jobj) : base(jobj) {}

    public Date() :
	    base(JNIHandle.NULL)
    {
	    // The Java no-argument constructor runs first, and its object becomes this proxy's handle.
	    // Until then the proxy holds JNIHandle.NULL.
	    this.JObject = DateFld_0.CallObject(this);
    }

    public Date(long date) :
	    base(JNIHandle.NULL)
    {
	    // The long is milliseconds since the Java epoch, so new Date(1000L).getTime() returns
	    // 1000.
	    jvalue[] jargs = new jvalue[1];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(date);
		    this.JObject = DateFld_1.CallObject(this, margs);
	    }
    }

    /// <summary>
    /// Java treats year as an offset from 1900 and counts month from 0. The arguments are passed
    /// unchanged in that order.
    /// </summary>
    public Date(System.Int32 year, System.Int32 month, System.Int32 date) :
	    base(JNIHandle.NULL)
    {
	    jvalue[] jargs = new jvalue[3];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(year);
		    margs.Add(month);
		    margs.Add(date);
		    this.JObject = DateFld_2.CallObject(this, margs);
	    }
    }

    public Date(System.Int32 year, System.Int32 month, System.Int32 date, System.Int32 hrs, System.Int32 min) :
	    base(JNIHandle.NULL)
    {
	    // Adds hours and minutes to the three-int form and calls the five-int binding DateFld_3.
	    jvalue[] jargs = new jvalue[5];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(year);
		    margs.Add(month);
		    margs.Add(date);
		    margs.Add(hrs);
		    margs.Add(min);
		    this.JObject = DateFld_3.CallObject(this, margs);
	    }
    }

    public Date(System.Int32 year, System.Int32 month, System.Int32 date, System.Int32 hrs, System.Int32 min, System.Int32 sec) :
	    base(JNIHandle.NULL)
    {
	    // Passes six ints in the order year, month, date, hours, minutes, seconds, matching the
	    // (IIIIII)V descriptor.
	    jvalue[] jargs = new jvalue[6];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(year);
		    margs.Add(month);
		    margs.Add(date);
		    margs.Add(hrs);
		    margs.Add(min);
		    margs.Add(sec);
		    this.JObject = DateFld_4.CallObject(this, margs);
	    }
    }

    public Date(System.String s) :
	    base(JNIHandle.NULL)
    {
	    jvalue[] jargs = new jvalue[1];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(s);
		    this.JObject = DateFld_5.CallObject(this, margs);
	    }
    }

    public System.Object clone()
    {         
	// The clone comes back typed as System.Object, because the binding was registered with that
	// return type.
	return cloneFld_6.CallObject(this, typeof(System.Object), false);   
    }
    /// <summary>
    /// Computes milliseconds from six ints, using the same year and month offsets as the
    /// constructors, without creating a proxy. Null stands in for the target.
    /// </summary>
    public static System.Int64 UTC(System.Int32 year, System.Int32 month, System.Int32 date, System.Int32 hrs, System.Int32 min, System.Int32 sec)
    {
	    jvalue[] jargs = new jvalue[6];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(year);
		    margs.Add(month);
		    margs.Add(date);
		    margs.Add(hrs);
		    margs.Add(min);
		    margs.Add(sec);
		    return UTCFld_7.CallLong(null, margs);
	    }
    }
    /// <summary>
    /// Returns the milliseconds that Java parses from the string, called with a null target. No
    /// Date proxy is created.
    /// </summary>
    public static System.Int64 parse(System.String s)
    {
	    jvalue[] jargs = new jvalue[1];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(s);
		    return parseFld_8.CallLong(null, margs);
	    }
    }
    /// <summary>
    /// Getters and setters pass the value straight to CallInt or CallVoid without an argument
    /// holder. getYear returns the 1900-based offset and getMonth a 0-based month.
    /// </summary>
    public System.Int32 getYear()
    {         
	return getYearFld_9.CallInt(this);   
    }
    public void setYear(System.Int32 year)
    {         
	setYearFld_10.CallVoid(this, year);   
    }
    public System.Int32 getMonth()
    {         
	return getMonthFld_11.CallInt(this);   
    }
    public void setMonth(System.Int32 month)
    {         
	setMonthFld_12.CallVoid(this, month);   
    }
    public System.Int32 getDate()
    {         
	return getDateFld_13.CallInt(this);   
    }
    public void setDate(System.Int32 date)
    {         
	setDateFld_14.CallVoid(this, date);   
    }
    /// <summary>
    /// getDay returns the weekday and, unlike the other fields, has no setter.
    /// </summary>
    public System.Int32 getDay()
    {         
	return getDayFld_15.CallInt(this);   
    }
    public System.Int32 getHours()
    {         
	return getHoursFld_16.CallInt(this);   
    }
    public void setHours(System.Int32 hours)
    {         
	setHoursFld_17.CallVoid(this, hours);   
    }
    public System.Int32 getMinutes()
    {         
	return getMinutesFld_18.CallInt(this);   
    }
    public void setMinutes(System.Int32 minutes)
    {         
	setMinutesFld_19.CallVoid(this, minutes);   
    }
    public System.Int32 getSeconds()
    {         
	return getSecondsFld_20.CallInt(this);   
    }
    public void setSeconds(System.Int32 seconds)
    {         
	setSecondsFld_21.CallVoid(this, seconds);   
    }
    /// <summary>
    /// getTime and setTime use the same millisecond count as the long constructor, so
    /// setTime(getTime()) leaves the date unchanged.
    /// </summary>
    public System.Int64 getTime()
    {         
	return getTimeFld_22.CallLong(this);   
    }
    public void setTime(System.Int64 time)
    {         
	setTimeFld_23.CallVoid(this, time);   
    }
    /// <summary>
    /// Object arguments go through a JavaMethodArguments holder that is disposed after the call.
    /// before and after compare instants in Java, so both return false for equal dates.
    /// </summary>
    public System.Boolean before(Date when)
    {
	    jvalue[] jargs = new jvalue[1];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(when);
		    return beforeFld_24.CallBool(this, margs);
	    }
    }
    public System.Boolean after(Date when)
    {
	    jvalue[] jargs = new jvalue[1];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(when);
		    return afterFld_25.CallBool(this, margs);
	    }
    }
    /// <summary>
    /// Returns a negative number, zero or a positive number as this date is earlier than, equal to
    /// or later than anotherDate. For instance, times 1000 and 2000 give a negative result.
    /// </summary>
    public System.Int32 compareTo(Date anotherDate)
    {
	    jvalue[] jargs = new jvalue[1];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(anotherDate);
		    return compareToFld_26.CallInt(this, margs);
	    }
    }
    /// <summary>
    /// Both string forms are built on the Java side and returned as .NET strings.
    /// </summary>
    public System.String toLocaleString()
    {         
	return toLocaleStringFld_27.CallString(this);   
    }
    public System.String toGMTString()
    {         
	return toGMTStringFld_28.CallString(this);   
    }
    /// <summary>
    /// Returns the offset in minutes from UTC that Java computes for this date in the local time
    /// zone.
    /// </summary>
    public System.Int32 getTimezoneOffset()
    {         
	return getTimezoneOffsetFld_29.CallInt(this);   
    }
    /// <summary>
    /// The argument is passed as an Object, so its type is not checked on the .NET side before the
    /// call.
    /// </summary>
    public System.Int32 compareTo(System.Object arg1)
    {
	    jvalue[] jargs = new jvalue[1];
	    using (var margs = new JavaMethodArguments(jargs))
	    {
		    margs.Add(arg1);
		    return compareToFld_30.CallInt(this, margs);
	    }
    }
}
}
