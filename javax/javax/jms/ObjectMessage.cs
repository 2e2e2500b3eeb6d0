/*
 * Carries one serializable Java object as its body; getObject returns that object, or null when
 * none has been set.
 */
using System;
using System.Runtime.InteropServices;
using Codemesh.JuggerNET;
using java.lang;

namespace javax.jms {
  [GuidAttribute("0e7a441b-4e4b-4734-9a52-ff2784a96fba")]
  [Codemesh.JuggerNET.JuggerNETProxyType(CodegenVersion="3.3.13.2612",
    JavaName="javax.jms.ObjectMessage",
    IsLeafType=false)]
  public interface ObjectMessage : javax.jms.Message {

    void setObject(java.io.Serializable object_);  //  throws JMSException

    java.io.Serializable getObject();  //  throws JMSException
  } //  class javax.jms.ObjectMessage

} //  namespace javax.jms
