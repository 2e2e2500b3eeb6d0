/*
 * Exposes a Java map to .NET callers: each call goes through the JuggerNET bridge to the Java map
 * behind the proxy, so keys and values stay on the Java side and appear here only as plain
 * objects.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace java.util {
  [GuidAttribute("5ce430b1-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="java.util.Map",
    IsLeafType=false)]
  public interface Map {

    int size();

    bool isEmpty();

    bool containsKey(object key);

    bool containsValue(object value);

    object get(object key);

    object put(object key, object value);

    object remove(object key);

    void putAll(java.util.Map t);

    void clear();

    java.util.Set keySet();

    java.util.Collection values();

    java.util.Set entrySet();
  } //  class java.util.Map

} //  namespace java.util
