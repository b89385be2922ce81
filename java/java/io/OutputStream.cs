/*
 * Declares the root output stream type for this hierarchy, derived from MarshalByRefObject so .NET
 * Remoting can substitute a proxy when the type is registered. Its constructor and all write,
 * flush and close methods throw System.Exception with a configuration-error message.
 */
using System;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace java.io
{
public class OutputStream
//HANDCODED
     : System.MarshalByRefObject
{
  private string ProxyCalledExceptionMsg;
  /// <summary>
  /// The base MarshalByRefObject constructor runs first and does not throw, so this is the body
  /// that raises the exception for OutputStream, FilterOutputStream and DataOutputStream
  /// construction alike.
  /// </summary>
  public OutputStream()
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void write(byte[] param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void write(int param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void write(byte[] param1, int param2, int param3)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void flush()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void close()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
}
}
