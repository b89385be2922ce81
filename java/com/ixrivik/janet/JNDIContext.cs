/*
 * Declares a context type whose constructor and both methods throw System.Exception with a
 * configuration-error message. Because it derives from MarshalByRefObject, registering the type in
 * remoting configuration makes new return a transparent proxy, and these bodies are then not run.
 */
using System;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace com.ixrivik.janet
{
public class JNDIContext
//HANDCODED
    : System.MarshalByRefObject
{
  private string ProxyCalledExceptionMsg;
  public JNDIContext()
  { //HANDCODED-BEGIN
    // The message is stored for setProperty and Lookup to reuse, but this constructor always
    // throws, so no local instance exists for them to run on.
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void setProperty(string param1, string param2)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public System.Object Lookup(string param1, string param2)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
}
}
