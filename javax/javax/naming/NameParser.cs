/*
 * Turns a string into a Name using the syntax of the namespace the parser belongs to;
 * getNameParser on a context supplies one.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.naming {
  [GuidAttribute("05b6a413-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.naming.NameParser",
    IsLeafType=false)]
  public interface NameParser {

    javax.naming.Name parse(string name);  //  throws NamingException
  } //  class javax.naming.NameParser

} //  namespace javax.naming
