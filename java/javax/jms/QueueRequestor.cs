/*
 * Declares a request helper built from a session and a queue, with request and close methods. It
 * derives directly from MarshalByRefObject, so remoting configuration can make new return a proxy;
 * otherwise every member throws System.Exception with a configuration-error message.
 */
using System;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace javax.jms
{
public class QueueRequestor
//HANDCODED
     : System.MarshalByRefObject
{
  private string ProxyCalledExceptionMsg;
  /// <summary>
  /// Unlike the exception types, the base MarshalByRefObject constructor returns normally, so this
  /// body itself throws, and the session and queue are never stored.
  /// </summary>
  public QueueRequestor(QueueSession param1, Queue param2)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  protected QueueRequestor()
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void close()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// Throws before returning, so no reply value is produced locally.
  /// </summary>
  public Message request(Message param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
}
}
