/*
 * Declares the base JMS exception type over java.lang.Exception, with accessors for an error code
 * and a linked exception. None of these members can run to completion: the constructors fail
 * inside Throwable() through implicit base calls, and the accessors throw System.Exception with a
 * configuration-error message. Every JMS exception subtype in these files derives from it and
 * chains to its parameterless constructor.
 */
using System;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace javax.jms
{
public class JMSException
//HANDCODED
     : java.lang.Exception
{
  private string ProxyCalledExceptionMsg;
  /// <summary>
  /// No base(...) appears, so the implicit call is java.lang.Exception(), then Throwable(), which
  /// throws; both arguments are lost.
  /// </summary>
  public JMSException(string param1, string param2)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public JMSException(string param1)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// Every subtype constructor chains here implicitly, which in turn reaches Throwable() and
  /// throws.
  /// </summary>
  protected JMSException()
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public string getErrorCode()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// The linked value is typed as java.lang.Exception, not System.Exception; both accessors for it
  /// throw.
  /// </summary>
  public java.lang.Exception getLinkedException()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void setLinkedException(java.lang.Exception param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
}
}
