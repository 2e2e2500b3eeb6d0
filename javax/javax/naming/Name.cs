/*
 * An ordered sequence of string components, indexed from zero, that can be split, compared and
 * extended; the add and remove methods change this name in place.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.naming {
  [GuidAttribute("70d8e714-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.naming.Name",
    IsLeafType=false)]
  public interface Name : java.lang.Cloneable, java.io.Serializable, java.lang.Comparable {

    object clone();

    int size();

    bool isEmpty();

    java.util.Enumeration getAll();

    string get(int posn);  //  throws InvalidNameException

    /// <summary>
    /// getPrefix takes components 0 to posn-1 and getSuffix takes posn to the end; for a/b/c with
    /// posn 1 they give a and b/c.
    /// </summary>
    javax.naming.Name getPrefix(int posn);  //  throws InvalidNameException

    javax.naming.Name getSuffix(int posn);  //  throws InvalidNameException

    bool startsWith(javax.naming.Name n);  //  throws InvalidNameException

    bool endsWith(javax.naming.Name n);  //  throws InvalidNameException

    javax.naming.Name addAll(javax.naming.Name suffix);  //  throws InvalidNameException

    /// <summary>
    /// Inserts the components at posn and moves the later components up.
    /// </summary>
    javax.naming.Name addAll(
      int posn,
      javax.naming.Name n
    );  //  throws InvalidNameException

    javax.naming.Name add(string comp);  //  throws InvalidNameException

    javax.naming.Name add(
      int posn,
      string comp
    );  //  throws InvalidNameException

    object remove(int posn);  //  throws InvalidNameException
  } //  class javax.naming.Name

} //  namespace javax.naming
