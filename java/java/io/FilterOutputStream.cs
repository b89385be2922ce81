/*
 * Declares a filtering output stream type over OutputStream, with a wrapping constructor plus
 * write, flush and close methods that hide the base versions. Every body throws System.Exception
 * with a configuration-error message. Construction fails inside OutputStream's constructor before
 * any body here runs.
 */
using System;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace java.io
{
public class FilterOutputStream
//HANDCODED
     : OutputStream
{
  private string ProxyCalledExceptionMsg;
  /// <summary>
  /// The implicit base call OutputStream() throws first, so this assignment and throw are never
  /// reached and the wrapped stream argument is never kept.
  /// </summary>
  public FilterOutputStream(OutputStream param1)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  protected FilterOutputStream()
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// new hides OutputStream.write; a call through an OutputStream reference still binds to the base
  /// method.
  /// </summary>
  public new void write(int param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public new void write(byte[] param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public new void write(byte[] param1, int param2, int param3)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public new void flush()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public new void close()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
}
}
