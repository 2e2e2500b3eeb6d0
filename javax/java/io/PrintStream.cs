/*
 * Lets .NET code create a Java print stream and call its text-output operations, with each call
 * crossing into the Java runtime. The static constructor resolves every Java constructor and
 * method once, by name and descriptor, and keeps the identifiers in static fields shared by all
 * instances. Constructors start from a null handle, run the Java constructor and store the new
 * reference in JObject. Later calls go through those identifiers with this proxy as the target.
 * Calls that return a stream or an appendable produce new proxy objects around the returned
 * reference, while printing and error checks pass plain values straight through.
 */
namespace java.io {
    using System;
    using System.Runtime.InteropServices;
    using Codemesh.JuggerNET;
    using Codemesh.JuggerNET.TypeMapping;
    using java.lang;

    /// <summary>
    /// Represents the Java class or interface "<code>java.io.PrintStream</code>".
    /// </summary>
    /// <remarks>
    /// <para>JuggerNET proxy type for interface <see cref="global::java.io.PrintStream">java.io.PrintStream</see>.</para>
    /// </remarks>
    [JuggerNETProxyType(IsLeafType=true, JavaName="java.io.PrintStream", CodegenVersion="3.3.13.2612")]
    [Guid("1dd76fc2-4e4b-4734-9a52-ff2784a96fba")]
    [ClassInterface(ClassInterfaceType.AutoDual)]
    public class PrintStream : java.io.FilterOutputStream, java.lang.Appendable, java.io.Closeable   {

        #region .Net / Java type mapping

        /// <summary>
        /// This is the native Java class (type) object.
        /// </summary>
        private static JavaClass _cmj_theClass;

        #endregion // .Net / Java type mapping

        #region JNI method identifiers

        /// <summary>
        /// JNI method for:
        /// <code>&lt;init&gt;(Ljava/io/OutputStream;)V</code>
        /// </summary>
        private static JavaMethod PrintStreamFld_0;
        /// <summary>
        /// JNI method for:
        /// <code>&lt;init&gt;(Ljava/io/OutputStream;Z)V</code>
        /// </summary>
        private static JavaMethod PrintStreamFld_1;
        /// <summary>
        /// JNI method for:
        /// <code>&lt;init&gt;(Ljava/io/OutputStream;ZLjava/lang/String;)V</code>
        /// </summary>
        private static JavaMethod PrintStreamFld_2;
        /// <summary>
        /// JNI method for:
        /// <code>&lt;init&gt;(Ljava/lang/String;)V</code>
        /// </summary>
        private static JavaMethod PrintStreamFld_3;
        /// <summary>
        /// JNI method for:
        /// <code>&lt;init&gt;(Ljava/lang/String;Ljava/lang/String;)V</code>
        /// </summary>
        private static JavaMethod PrintStreamFld_4;
        /// <summary>
        /// JNI method for:
        /// <code>flush()V</code>
        /// </summary>
        private static JavaMethod flushFld_5;
        /// <summary>
        /// JNI method for:
        /// <code>close()V</code>
        /// </summary>
        private static JavaMethod closeFld_6;
        /// <summary>
        /// JNI method for:
        /// <code>checkError()Z</code>
        /// </summary>
        private static JavaMethod checkErrorFld_7;
        /// <summary>
        /// JNI method for:
        /// <code>write(I)V</code>
        /// </summary>
        private static JavaMethod writeFld_8;
        /// <summary>
        /// JNI method for:
        /// <code>write([BII)V</code>
        /// </summary>
        private static JavaMethod writeFld_9;
        /// <summary>
        /// JNI method for:
        /// <code>print(Z)V</code>
        /// </summary>
        private static JavaMethod printFld_10;
        /// <summary>
        /// JNI method for:
        /// <code>print(C)V</code>
        /// </summary>
        private static JavaMethod printFld_11;
        /// <summary>
        /// JNI method for:
        /// <code>print(I)V</code>
        /// </summary>
        private static JavaMethod printFld_12;
        /// <summary>
        /// JNI method for:
        /// <code>print(J)V</code>
        /// </summary>
        private static JavaMethod printFld_13;
        /// <summary>
        /// JNI method for:
        /// <code>print(F)V</code>
        /// </summary>
        private static JavaMethod printFld_14;
        /// <summary>
        /// JNI method for:
        /// <code>print(D)V</code>
        /// </summary>
        private static JavaMethod printFld_15;
        /// <summary>
        /// JNI method for:
        /// <code>print([C)V</code>
        /// </summary>
        private static JavaMethod printFld_16;
        /// <summary>
        /// JNI method for:
        /// <code>print(Ljava/lang/String;)V</code>
        /// </summary>
        private static JavaMethod printFld_17;
        /// <summary>
        /// JNI method for:
        /// <code>print(Ljava/lang/Object;)V</code>
        /// </summary>
        private static JavaMethod printFld_18;
        /// <summary>
        /// JNI method for:
        /// <code>println()V</code>
        /// </summary>
        private static JavaMethod printlnFld_19;
        /// <summary>
        /// JNI method for:
        /// <code>println(Z)V</code>
        /// </summary>
        private static JavaMethod printlnFld_20;
        /// <summary>
        /// JNI method for:
        /// <code>println(C)V</code>
        /// </summary>
        private static JavaMethod printlnFld_21;
        /// <summary>
        /// JNI method for:
        /// <code>println(I)V</code>
        /// </summary>
        private static JavaMethod printlnFld_22;
        /// <summary>
        /// JNI method for:
        /// <code>println(J)V</code>
        /// </summary>
        private static JavaMethod printlnFld_23;
        /// <summary>
        /// JNI method for:
        /// <code>println(F)V</code>
        /// </summary>
        private static JavaMethod printlnFld_24;
        /// <summary>
        /// JNI method for:
        /// <code>println(D)V</code>
        /// </summary>
        private static JavaMethod printlnFld_25;
        /// <summary>
        /// JNI method for:
        /// <code>println([C)V</code>
        /// </summary>
        private static JavaMethod printlnFld_26;
        /// <summary>
        /// JNI method for:
        /// <code>println(Ljava/lang/String;)V</code>
        /// </summary>
        private static JavaMethod printlnFld_27;
        /// <summary>
        /// JNI method for:
        /// <code>println(Ljava/lang/Object;)V</code>
        /// </summary>
        private static JavaMethod printlnFld_28;
        /// <summary>
        /// JNI method for:
        /// <code>printf(Ljava/lang/String;[Ljava/lang/Object;)Ljava/io/PrintStream;</code>
        /// </summary>
        private static JavaMethod printfFld_29;
        /// <summary>
        /// JNI method for:
        /// <code>format(Ljava/lang/String;[Ljava/lang/Object;)Ljava/io/PrintStream;</code>
        /// </summary>
        private static JavaMethod formatFld_30;
        /// <summary>
        /// JNI method for:
        /// <code>append(Ljava/lang/CharSequence;)Ljava/io/PrintStream;</code>
        /// </summary>
        private static JavaMethod appendFld_31;
        /// <summary>
        /// JNI method for:
        /// <code>append(Ljava/lang/CharSequence;II)Ljava/io/PrintStream;</code>
        /// </summary>
        private static JavaMethod appendFld_32;
        /// <summary>
        /// JNI method for:
        /// <code>append(C)Ljava/io/PrintStream;</code>
        /// </summary>
        private static JavaMethod appendFld_33;

        #endregion // JNI method identifiers

        /// <summary>
        /// Static initialization method; guaranteed to get called before any other generated static
        /// method or constructor is called.
        /// </summary>
        static PrintStream() {
            // Registers the .NET type against java.io.PrintStream. Every identifier below is built
            // from _cmj_theClass, so this must come first. C# guarantees the static constructor
            // runs before the type is first used.
            _cmj_theClass = JavaClass.RegisterClass("java/io/PrintStream", typeof(PrintStream));
            // Constructor entries use the name <init> with a V result and pass the proxy type as
            // their second argument. Method entries pass their .NET result type instead, for
            // example typeof(bool) for checkError, whose descriptor ends in Z.
            PrintStreamFld_0 = new JavaMethod(_cmj_theClass, typeof(PrintStream), "<init>", "(Ljava/io/OutputStream;)V", false /* leafType is false */, false /* nonvirtual is false */);
            PrintStreamFld_1 = new JavaMethod(_cmj_theClass, typeof(PrintStream), "<init>", "(Ljava/io/OutputStream;Z)V", false /* leafType is false */, false /* nonvirtual is false */);
            // ZLjava/lang/String; reads as a boolean followed by a String, matching the (out_,
            // autoFlush, encoding) constructor.
            PrintStreamFld_2 = new JavaMethod(_cmj_theClass, typeof(PrintStream), "<init>", "(Ljava/io/OutputStream;ZLjava/lang/String;)V", false /* leafType is false */, false /* nonvirtual is false */);
            PrintStreamFld_3 = new JavaMethod(_cmj_theClass, typeof(PrintStream), "<init>", "(Ljava/lang/String;)V", false /* leafType is false */, false /* nonvirtual is false */);
            PrintStreamFld_4 = new JavaMethod(_cmj_theClass, typeof(PrintStream), "<init>", "(Ljava/lang/String;Ljava/lang/String;)V", false /* leafType is false */, false /* nonvirtual is false */);
            flushFld_5 = new JavaMethod(_cmj_theClass, typeof(void), "flush", "()V", false /* leafType is false */, false /* nonvirtual is false */);
            closeFld_6 = new JavaMethod(_cmj_theClass, typeof(void), "close", "()V", false /* leafType is false */, false /* nonvirtual is false */);
            // Z is the JNI code for a Java boolean, which is why this entry is read back with
            // CallBool.
            checkErrorFld_7 = new JavaMethod(_cmj_theClass, typeof(bool), "checkError", "()Z", false /* leafType is false */, false /* nonvirtual is false */);
            writeFld_8 = new JavaMethod(_cmj_theClass, typeof(void), "write", "(I)V", false /* leafType is false */, false /* nonvirtual is false */);
            writeFld_9 = new JavaMethod(_cmj_theClass, typeof(void), "write", "([BII)V", false /* leafType is false */, false /* nonvirtual is false */);
            printFld_10 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(Z)V", false /* leafType is false */, false /* nonvirtual is false */);
            printFld_11 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(C)V", false /* leafType is false */, false /* nonvirtual is false */);
            printFld_12 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(I)V", false /* leafType is false */, false /* nonvirtual is false */);
            printFld_13 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(J)V", false /* leafType is false */, false /* nonvirtual is false */);
            printFld_14 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(F)V", false /* leafType is false */, false /* nonvirtual is false */);
            printFld_15 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(D)V", false /* leafType is false */, false /* nonvirtual is false */);
            printFld_16 = new JavaMethod(_cmj_theClass, typeof(void), "print", "([C)V", false /* leafType is false */, false /* nonvirtual is false */);
            printFld_17 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(Ljava/lang/String;)V", false /* leafType is false */, false /* nonvirtual is false */);
            printFld_18 = new JavaMethod(_cmj_theClass, typeof(void), "print", "(Ljava/lang/Object;)V", false /* leafType is false */, false /* nonvirtual is false */);
            // An empty parameter list means this println takes no argument and only ends the line.
            printlnFld_19 = new JavaMethod(_cmj_theClass, typeof(void), "println", "()V", false /* leafType is false */, false /* nonvirtual is false */);
            printlnFld_20 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(Z)V", false /* leafType is false */, false /* nonvirtual is false */);
            printlnFld_21 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(C)V", false /* leafType is false */, false /* nonvirtual is false */);
            printlnFld_22 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(I)V", false /* leafType is false */, false /* nonvirtual is false */);
            printlnFld_23 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(J)V", false /* leafType is false */, false /* nonvirtual is false */);
            printlnFld_24 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(F)V", false /* leafType is false */, false /* nonvirtual is false */);
            printlnFld_25 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(D)V", false /* leafType is false */, false /* nonvirtual is false */);
            printlnFld_26 = new JavaMethod(_cmj_theClass, typeof(void), "println", "([C)V", false /* leafType is false */, false /* nonvirtual is false */);
            printlnFld_27 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(Ljava/lang/String;)V", false /* leafType is false */, false /* nonvirtual is false */);
            printlnFld_28 = new JavaMethod(_cmj_theClass, typeof(void), "println", "(Ljava/lang/Object;)V", false /* leafType is false */, false /* nonvirtual is false */);
            // printf and format share one descriptor: a String and an Object array go in, and a
            // PrintStream comes out.
            printfFld_29 = new JavaMethod(_cmj_theClass, typeof(PrintStream), "printf", "(Ljava/lang/String;[Ljava/lang/Object;)Ljava/io/PrintStream;", false /* leafType is false */, false /* nonvirtual is false */);
            formatFld_30 = new JavaMethod(_cmj_theClass, typeof(PrintStream), "format", "(Ljava/lang/String;[Ljava/lang/Object;)Ljava/io/PrintStream;", false /* leafType is false */, false /* nonvirtual is false */);
            // These descriptors return PrintStream, while the C# append wrappers below hand the
            // result back typed as Appendable.
            appendFld_31 = new JavaMethod(_cmj_theClass, typeof(PrintStream), "append", "(Ljava/lang/CharSequence;)Ljava/io/PrintStream;", false /* leafType is false */, false /* nonvirtual is false */);
            appendFld_32 = new JavaMethod(_cmj_theClass, typeof(PrintStream), "append", "(Ljava/lang/CharSequence;II)Ljava/io/PrintStream;", false /* leafType is false */, false /* nonvirtual is false */);
            appendFld_33 = new JavaMethod(_cmj_theClass, typeof(PrintStream), "append", "(C)Ljava/io/PrintStream;", false /* leafType is false */, false /* nonvirtual is false */);
        }

        /// <summary>
        /// Constructor that converts a JNI jobject type to a proxy instance.
        /// </summary>
        /// <param name="jobj"> points to a JNI object </param>
        public PrintStream(JNIHandle jobj) : base(jobj) {
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public PrintStream(java.io.OutputStream out_) : base(JNIHandle.NULL) {
            // The base starts from JNIHandle.NULL because the Java object does not exist yet. It
            // is created by the call below, and its reference is then stored in JObject.
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(out_)) {
                // Java wraps out_ without automatic line flushing, so written text can stay
                // buffered until the stream is flushed or closed.
                this.JObject = (long)(IntPtr)PrintStreamFld_0.CallObject(this, cmj_jargs);
            }
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public PrintStream(java.io.OutputStream out_, bool autoFlush) : base(JNIHandle.NULL) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(out_).Add(autoFlush)) {
                // With autoFlush true, Java flushes after println, after a byte array is written
                // and whenever a newline is written. With false, flushing is left to the caller.
                this.JObject = (long)(IntPtr)PrintStreamFld_1.CallObject(this, cmj_jargs);
            }
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public PrintStream(java.io.OutputStream out_, bool autoFlush, string encoding) : base(JNIHandle.NULL) {
            jvalue[] __jargs = new jvalue[3];
            // The arguments follow the descriptor order: stream, flag, then encoding name. Java
            // rejects an unknown encoding name with UnsupportedEncodingException rather than
            // falling back to a default.
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(out_).Add(autoFlush).Add(encoding)) {
                this.JObject = (long)(IntPtr)PrintStreamFld_2.CallObject(this, cmj_jargs);
            }
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public PrintStream(string fileName) : base(JNIHandle.NULL) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(fileName)) {
                // Java opens fileName for writing, creating the file or truncating an existing one
                // to zero length. If the file cannot be opened, the Java constructor throws
                // FileNotFoundException.
                this.JObject = (long)(IntPtr)PrintStreamFld_3.CallObject(this, cmj_jargs);
            }
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public PrintStream(string fileName, string csn) : base(JNIHandle.NULL) {
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(fileName).Add(csn)) {
                // Works like the file-name constructor, with csn naming the character set used to
                // encode text. An unsupported name makes the Java constructor fail instead of
                // defaulting.
                this.JObject = (long)(IntPtr)PrintStreamFld_4.CallObject(this, cmj_jargs);
            }
        }


        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public bool checkError() {
            // Java print methods never throw on I/O failure; they set an internal flag instead.
            // This call first flushes the stream in Java and then reports that flag, so it is how
            // a caller learns that an earlier write failed.
            return checkErrorFld_7.CallBool(this);
        }


        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void print(bool b) {
            // Primitive overloads pass the value straight to CallVoid, without building a
            // JavaMethodArguments list. Java prints true or false.
            printFld_10.CallVoid(this, b);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void print(char c) {
            // A C# char and a Java char are both 16-bit UTF-16 code units, so the value reaches
            // the C entry unchanged.
            printFld_11.CallVoid(this, c);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void print(int i) {
            // Java prints the decimal form, so -42 appears as the three characters -42.
            printFld_12.CallVoid(this, i);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void print(long l) {
            // long maps to J, so the full 64-bit range reaches Java without narrowing.
            printFld_13.CallVoid(this, l);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void print(float f) {
            // This F overload takes a 32-bit value. A C# literal such as 1.5 with no f suffix is a
            // double and goes to the D overload below instead.
            printFld_14.CallVoid(this, f);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void print(double d) {
            printFld_15.CallVoid(this, d);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void print(Codemesh.JuggerNET.charArray s) {
            // Prints the characters of the Java char array. Unlike the String and Object
            // overloads, a null array makes Java throw NullPointerException.
            printFld_16.CallVoid(this, s);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void print(string s) {
            // Java prints a null string as the four characters null.
            printFld_17.CallVoid(this, s);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void print(object obj) {
            // Java prints String.valueOf of the argument, so a null object prints as null and any
            // other object prints through its toString.
            printFld_18.CallVoid(this, obj);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void println() {
            // Writes only the line separator, which Java takes from the line.separator system
            // property rather than using a fixed newline.
            printlnFld_19.CallVoid(this);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void println(bool x) {
            // Each println overload behaves like the matching print call followed by println().
            printlnFld_20.CallVoid(this, x);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void println(char x) {
            printlnFld_21.CallVoid(this, x);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void println(int x) {
            printlnFld_22.CallVoid(this, x);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void println(long x) {
            printlnFld_23.CallVoid(this, x);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void println(float x) {
            printlnFld_24.CallVoid(this, x);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void println(double x) {
            printlnFld_25.CallVoid(this, x);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void println(Codemesh.JuggerNET.charArray x) {
            // As with print, a null char array fails inside Java.
            printlnFld_26.CallVoid(this, x);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void println(string x) {
            printlnFld_27.CallVoid(this, x);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public void println(object x) {
            printlnFld_28.CallVoid(this, x);
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public PrintStream printf(string format, global::java.lang.ObjectArray args) {
            // Two slots hold the format string and the ObjectArray of values. The list is disposed
            // when the using block ends, including when the Java call throws.
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(format).Add(args)) {
                // Decides how the result is wrapped: either this code wraps the raw reference
                // itself, or the bridge is asked to produce the PrintStream proxy.
                if (printfFld_29.IsLeafType) {
                    // Leaf type, so we unpack the virtual object type and construct a proxy object ourselves.
                    long cmj_jo = (long)(IntPtr)printfFld_29.CallObject(this, cmj_jargs);
                    // A zero reference means Java returned null, so this returns null. Any other
                    // value becomes a new proxy, so the result is a different .NET object from
                    // this even though Java's printf returns the same stream.
                    return (cmj_jo == 0L) ? null : new java.io.PrintStream(new JNIHandle(cmj_jo));
                } else {
                    // Non leaf type, so we can ask JuggerNET to instantiate and unpack the proper proxy object.
                    return (java.io.PrintStream)printfFld_29.CallObject(this, typeof(java.io.PrintStream), false, cmj_jargs);
                }
            }
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public PrintStream format(string format, global::java.lang.ObjectArray args) {
            // Java's format and printf behave the same, and this body repeats printf's steps using
            // formatFld_30.
            jvalue[] __jargs = new jvalue[2];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(format).Add(args)) {
                if (formatFld_30.IsLeafType) {
                    // Leaf type, so we unpack the virtual object type and construct a proxy object ourselves.
                    long cmj_jo = (long)(IntPtr)formatFld_30.CallObject(this, cmj_jargs);
                    // Null handling and new-proxy wrapping are the same as in printf.
                    return (cmj_jo == 0L) ? null : new java.io.PrintStream(new JNIHandle(cmj_jo));
                } else {
                    // Non leaf type, so we can ask JuggerNET to instantiate and unpack the proper proxy object.
                    return (java.io.PrintStream)formatFld_30.CallObject(this, typeof(java.io.PrintStream), false, cmj_jargs);
                }
            }
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public java.lang.Appendable append(global::java.lang.CharSequence arg1) {
            jvalue[] __jargs = new jvalue[1];
            // The extra typeof passes arg1 as the Java CharSequence interface. A null arg1 makes
            // Java append the four characters null.
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(arg1, typeof(java.lang.CharSequence))) {
                // Java returns the stream itself, but it comes back typed as Appendable, so a
                // caller needs a cast to reach the print methods.
                return (java.lang.Appendable)appendFld_31.CallObject(this, typeof(java.lang.Appendable), false, cmj_jargs);
            }
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public java.lang.Appendable append(global::java.lang.CharSequence arg1, int arg2, int arg3) {
            jvalue[] __jargs = new jvalue[3];
            // Java appends the characters from arg2 inclusive to arg3 exclusive, so "hello" with 1
            // and 3 appends el. Indices out of range make Java throw IndexOutOfBoundsException.
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(arg1, typeof(java.lang.CharSequence)).Add(arg2).Add(arg3)) {
                return (java.lang.Appendable)appendFld_32.CallObject(this, typeof(java.lang.Appendable), false, cmj_jargs);
            }
        }

        /// <summary>
        /// Invokes the native Java method:
        /// </summary>
        public java.lang.Appendable append(char arg1) {
            jvalue[] __jargs = new jvalue[1];
            using (JavaMethodArguments cmj_jargs = new JavaMethodArguments(__jargs).Add(arg1)) {
                // Appends one char and returns the stream as Appendable, like the other append
                // overloads.
                return (java.lang.Appendable)appendFld_33.CallObject(this, typeof(java.lang.Appendable), false, cmj_jargs);
            }
        }
    }
}
