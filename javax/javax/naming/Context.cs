/*
 * Gives access to a naming directory: objects are bound to names, looked up, renamed and listed,
 * and contexts can be nested as subcontexts. Each operation has a Name form and a string form that
 * behave alike, and the string is parsed by the context's naming rules. The environment holds the
 * settings the context was created with.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.naming {
  [GuidAttribute("3c2c6f8c-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.naming.Context",
    IsLeafType=false)]
  public interface Context {

    /// <summary>
    /// An empty name returns a new instance of this context.
    /// </summary>
    object lookup(javax.naming.Name name);  //  throws NamingException

    object lookup(string name);  //  throws NamingException

    /// <summary>
    /// bind fails when the name is already bound, while rebind replaces the existing binding.
    /// </summary>
    void bind(
      javax.naming.Name name,
      object obj
    );  //  throws NamingException

    void bind(
      string name,
      object obj
    );  //  throws NamingException

    void rebind(
      javax.naming.Name name,
      object obj
    );  //  throws NamingException

    void rebind(
      string name,
      object obj
    );  //  throws NamingException

    void unbind(javax.naming.Name name);  //  throws NamingException

    void unbind(string name);  //  throws NamingException

    void rename(
      javax.naming.Name oldName,
      javax.naming.Name newName
    );  //  throws NamingException

    void rename(
      string oldName,
      string newName
    );  //  throws NamingException

    /// <summary>
    /// list returns each name with only its class name, while listBindings also returns the bound
    /// object.
    /// </summary>
    javax.naming.NamingEnumeration list(javax.naming.Name name);  //  throws NamingException

    javax.naming.NamingEnumeration list(string name);  //  throws NamingException

    javax.naming.NamingEnumeration listBindings(javax.naming.Name name);  //  throws NamingException

    javax.naming.NamingEnumeration listBindings(string name);  //  throws NamingException

    void destroySubcontext(javax.naming.Name name);  //  throws NamingException

    void destroySubcontext(string name);  //  throws NamingException

    javax.naming.Context createSubcontext(javax.naming.Name name);  //  throws NamingException

    javax.naming.Context createSubcontext(string name);  //  throws NamingException

    /// <summary>
    /// Differs from lookup only in that it does not follow a link at the last component of the
    /// name.
    /// </summary>
    object lookupLink(javax.naming.Name name);  //  throws NamingException

    object lookupLink(string name);  //  throws NamingException

    javax.naming.NameParser getNameParser(javax.naming.Name name);  //  throws NamingException

    javax.naming.NameParser getNameParser(string name);  //  throws NamingException

    /// <summary>
    /// Joins a name relative to this context onto the prefix; for example, prefix a/b and name c
    /// give a/b/c.
    /// </summary>
    javax.naming.Name composeName(
      javax.naming.Name name,
      javax.naming.Name prefix
    );  //  throws NamingException

    string composeName(
      string name,
      string prefix
    );  //  throws NamingException

    object addToEnvironment(
      string propName,
      object propVal
    );  //  throws NamingException

    object removeFromEnvironment(string propName);  //  throws NamingException

    java.util.Hashtable getEnvironment();  //  throws NamingException

    /// <summary>
    /// Releases the context's resources at once instead of waiting for garbage collection.
    /// </summary>
    void close();  //  throws NamingException

    string getNameInNamespace();  //  throws NamingException
  } //  class javax.naming.Context

} //  namespace javax.naming
