/*
 * Declares the root of the exception hierarchy in these files, derived from MarshalByRefObject and
 * marked Serializable, with message, cause and stack-trace accessors. Because it is not a
 * System.Exception, neither it nor any subclass can be thrown or caught with C# throw and catch.
 * Each constructor and method throws System.Exception with a configuration-error message, and the
 * parameterless constructor is where construction of every subclass fails.
 */
using System;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace java.lang
{
public class Throwable
//HANDCODED
    : System.MarshalByRefObject, java.io.Serializable
{
  /// <summary>
  /// Private to this class; subclasses each keep their own same-named field, which this one does
  /// not share.
  /// </summary>
  private string ProxyCalledExceptionMsg;
  /// <summary>
  /// Subclass constructors without an explicit base(...) all chain here, so this throw is where
  /// construction of Exception, JMSException and every JMS subtype fails.
  /// </summary>
  public Throwable()
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// Reached only by direct construction, since no subclass constructor passes its arguments up.
  /// </summary>
  public Throwable(string param1)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public Throwable(string param1, Throwable param2)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public Throwable(Throwable param1)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// The three printStackTrace overloads differ only in target parameter; all throw.
  /// </summary>
  public void printStackTrace(java.io.PrintStream param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void printStackTrace()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void printStackTrace(java.io.PrintWriter param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public Throwable fillInStackTrace()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// toString differs in case from Object.ToString and does not override it, so string conversion
  /// and interpolation use Object.ToString, not this method.
  /// </summary>
  public string toString()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public string getMessage()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public Throwable getCause()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public string getLocalizedMessage()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public StackTraceElement[] getStackTrace()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// Returns Throwable, which would allow chained calls, but like every member here it throws
  /// before returning.
  /// </summary>
  public Throwable initCause(Throwable param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void setStackTrace(StackTraceElement[] param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
}
}
