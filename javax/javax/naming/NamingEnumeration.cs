/*
 * Walks the results of a context's list or listBindings. Unlike the base enumeration, its methods
 * throw naming errors, and close frees its resources early.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.naming {
  [GuidAttribute("fc3095e8-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.naming.NamingEnumeration",
    IsLeafType=false)]
  public interface NamingEnumeration : java.util.Enumeration {

    object next();  //  throws NamingException

    bool hasMore();  //  throws NamingException

    void close();  //  throws NamingException
  } //  class javax.naming.NamingEnumeration

} //  namespace javax.naming
