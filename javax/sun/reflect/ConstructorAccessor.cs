/*
 * Creates an object by calling a Java constructor reflectively; the array holds the constructor's
 * arguments in order.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace sun.reflect {
  [GuidAttribute("89868503-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="sun.reflect.ConstructorAccessor",
    IsLeafType=false)]
  public interface ConstructorAccessor {

    object newInstance(ObjectArray arg1);  //  throws SecurityException
  } //  class sun.reflect.ConstructorAccessor

} //  namespace sun.reflect
