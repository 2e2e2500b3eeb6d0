/*
 * Reads and sets the transaction timeout of a distributed-transaction resource, and tells whether
 * two resources belong to the same resource manager.
 */
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.transaction.xa {
  [GuidAttribute("bad89811-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.transaction.xa.XAResource",
    IsLeafType=false)]
  public interface XAResource {

    int getTransactionTimeout();  //  throws XAException

    bool isSameRM(javax.transaction.xa.XAResource arg1);  //  throws XAException

    /// <summary>
    /// Returns false when the timeout cannot be set; a value of zero restores the resource
    /// manager's default.
    /// </summary>
    bool setTransactionTimeout(int arg1);  //  throws XAException
  } //  class javax.transaction.xa.XAResource

} //  namespace javax.transaction.xa
