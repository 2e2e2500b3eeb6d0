/*
 * Declares .NET interfaces that stand for core Java interfaces, each tied to its Java name by the
 * proxy attribute and a fixed COM Guid. They carry no code: proxy classes implement them by
 * forwarding to Java, and other proxies use them as parameter and return types. The inheritance
 * mirrors Java, so Channel extends Closeable and List extends Collection, which extends Iterable.
 * Iterable also extends IEnumerable, so an implementer must supply GetEnumerator, and its
 * instances then work with foreach.
 */
#pragma warning disable 108
#pragma warning disable 114

using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;

namespace java.io
{
    [Guid("628b3b33-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.io.Closeable")]
    public interface Closeable {
        void close();
    }

    [Guid("50744961-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.io.Flushable")]
    public interface Flushable {
        void flush();
    }
}

namespace java.lang
{
    [Guid("17e468c9-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.Appendable")]
    public interface Appendable {
        /// <summary>
        /// Every append overload returns an Appendable, so calls can be chained on the result.
        /// </summary>
        java.lang.Appendable append(java.lang.CharSequence arg1);
        java.lang.Appendable append(java.lang.CharSequence arg1, int arg2, int arg3);
        java.lang.Appendable append(char arg1);
    }

    [Guid("10c2102a-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.CharSequence")]
    public interface CharSequence {
        int length();
        char charAt(int index);
        /// <summary>
        /// As in Java, start is inclusive and end exclusive: on a sequence holding hello,
        /// subSequence(1, 3) gives el.
        /// </summary>
        java.lang.CharSequence subSequence(int start, int end);
    }

    [Guid("69f88bc5-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.Comparable")]
    public interface Comparable {
        /// <summary>
        /// Takes object rather than a typed argument, so the compiler places no limit on the
        /// argument's type.
        /// </summary>
        int compareTo(object o);
    }

    [Guid("5403ce2d-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.Iterable")]
    public interface Iterable : global::System.Collections.IEnumerable {
        java.util.Iterator iterator();
    }

    [Guid("33aa8de0-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.Runnable")]
    public interface Runnable {
        void run();
    }
}

namespace java.lang.annotation
{
    [Guid("e3ecb863-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.annotation.Annotation")]
    public interface Annotation {
        java.lang.Class annotationType();
    }
}

namespace java.lang.reflect
{
    [Guid("c840329c-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.reflect.AnnotatedElement")]
    public interface AnnotatedElement {
        bool isAnnotationPresent(java.lang.Class annotationType);
        java.lang.annotation.Annotation getAnnotation(java.lang.Class annotationType);
        /// <summary>
        /// As in Java, getAnnotations includes inherited annotations, while getDeclaredAnnotations
        /// returns only those placed directly on the element.
        /// </summary>
        java.lang.annotation.AnnotationArray getAnnotations();
        java.lang.annotation.AnnotationArray getDeclaredAnnotations();
    }

    [Guid("8bb1c9dd-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.reflect.GenericDeclaration")]
    public interface GenericDeclaration {
        java.lang.reflect.TypeVariableArray getTypeParameters();
    }

    [Guid("5e5f585c-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.reflect.Member")]
    public interface Member {
        java.lang.Class getDeclaringClass();
        string getName();
        /// <summary>
        /// Returns the Java modifier bits packed into one int, so test individual flags with masks
        /// rather than comparing whole values.
        /// </summary>
        int getModifiers();
        bool isSynthetic();
    }

    [Guid("f40fecb2-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.lang.reflect.TypeVariable")]
    public interface TypeVariable : java.lang.reflect.Type {
        java.lang.reflect.TypeArray getBounds();
        java.lang.reflect.GenericDeclaration getGenericDeclaration();
        string getName();
    }
}

namespace java.nio.channels
{
    [Guid("c57fe15c-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.nio.channels.Channel")]
    public interface Channel : java.io.Closeable {
        bool isOpen();
    }
}

namespace java.util
{
    [Guid("082d357b-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.util.Collection")]
    public interface Collection : java.lang.Iterable, System.Collections.IEnumerable {
        int size();
        bool isEmpty();
        bool contains(object o);
        java.lang.ObjectArray toArray();
        /// <summary>
        /// As in Java, the passed array is filled when it is large enough; otherwise a new array of
        /// the same runtime type is returned.
        /// </summary>
        java.lang.ObjectArray toArray(java.lang.ObjectArray a);
        /// <summary>
        /// The bool result reports whether the collection changed, so adding an element that a set
        /// already holds gives false.
        /// </summary>
        bool add(object o);
        bool remove(object o);
        bool containsAll(java.util.Collection c);
        bool addAll(java.util.Collection c);
        bool removeAll(java.util.Collection c);
        bool retainAll(java.util.Collection c);
        void clear();
    }

    [Guid("0a12a294-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.util.Enumeration")]
    public interface Enumeration {
        bool hasMoreElements();
        object nextElement();
    }

    [Guid("5b39c04f-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.util.Iterator")]
    public interface Iterator {
        bool hasNext();
        object next();
        /// <summary>
        /// Removes the element last returned by next, so each call must follow a call to next.
        /// </summary>
        void remove();
    }

    [Guid("43afe96f-4e4b-4734-9a52-ff2784a96fba")]
    [JuggerNETProxyType(IsLeafType=false, CodegenVersion="3.3.13.2612", JavaName="java.util.List")]
    public interface List : java.util.Collection, java.lang.Iterable, System.Collections.IEnumerable {
        bool addAll(int index, java.util.Collection c);
        object get(int index);
        object set(int index, object element);
        void add(int index, object element);
        /// <summary>
        /// Overloads Collection.remove(object). In C#, remove(5) binds to this index version
        /// because int matches exactly, so removing a boxed number by value needs a cast to object.
        /// </summary>
        object remove(int index);
        int indexOf(object o);
        int lastIndexOf(object o);
        /// <summary>
        /// fromIndex is inclusive and toIndex exclusive, so subList(1, 3) covers the elements at
        /// indices 1 and 2.
        /// </summary>
        java.util.List subList(int fromIndex, int toIndex);
    }
}
