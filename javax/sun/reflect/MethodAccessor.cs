/*
 * Calls a Java method reflectively: the first argument is the target object, and the array holds
 * the call's arguments in order.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace sun.reflect {
  [GuidAttribute("5d2224b4-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="sun.reflect.MethodAccessor",
    IsLeafType=false)]
  public interface MethodAccessor {

    object invoke(object arg1, ObjectArray arg2);  //  throws SecurityException
  } //  class sun.reflect.MethodAccessor

} //  namespace sun.reflect
