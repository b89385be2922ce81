/*
 * Declares an exception type over Throwable with four constructor overloads, each throwing
 * System.Exception with a configuration-error message. It does not derive from System.Exception,
 * so C# throw and catch cannot use it. Every overload implicitly chains to Throwable(), and that
 * constructor raises the exception first.
 */
using System;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace java.lang
{
public class Exception
//HANDCODED
     : Throwable
{
  private string ProxyCalledExceptionMsg;
  /// <summary>
  /// No base(...) is given, so the string argument is never passed on: the implicit call is
  /// Throwable(), not Throwable(string), and Throwable() throws before this body runs.
  /// </summary>
  public Exception(string param1)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// The cause argument is dropped the same way, since the implicit base call is again Throwable().
  /// </summary>
  public Exception(Throwable param1)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public Exception(string param1, Throwable param2)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public Exception()
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
}
}
