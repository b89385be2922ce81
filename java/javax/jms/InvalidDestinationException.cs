/*
 * Declares a JMS exception subtype with one-string and two-string constructors plus a protected
 * parameterless one. Since its root is Throwable, not System.Exception, C# throw and catch reject
 * it, and each constructor raises System.Exception with a configuration-error message in its
 * place.
 */
using System;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace javax.jms
{
public class InvalidDestinationException
//HANDCODED
     : JMSException
{
  private string ProxyCalledExceptionMsg;
  /// <summary>
  /// Both arguments are dropped: construction chains implicitly through JMSException() and
  /// java.lang.Exception() to Throwable(), which throws first.
  /// </summary>
  public InvalidDestinationException(string param1, string param2)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public InvalidDestinationException(string param1)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  protected InvalidDestinationException()
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
}
}
