/*
 * Declares a data output stream type layered on FilterOutputStream and OutputStream, with a size
 * query and typed write methods. Every body throws System.Exception carrying a configuration-error
 * message, so the type does useful work only when remoting configuration makes construction yield
 * a remote proxy. Even the message assignments here never run, because the base constructor chain
 * throws first.
 */
using System;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace java.io
{
public class DataOutputStream
//HANDCODED
     : FilterOutputStream, DataOutput
{
  /// <summary>
  /// Private to this class and separate from the same-named fields in FilterOutputStream and
  /// OutputStream, so it is set only by this class's constructor bodies.
  /// </summary>
  private string ProxyCalledExceptionMsg;
  /// <summary>
  /// Construction first runs the implicit base call FilterOutputStream(), whose own implicit base
  /// call OutputStream() throws. The exception a caller sees therefore comes from OutputStream's
  /// constructor, and the argument is never stored.
  /// </summary>
  public DataOutputStream(OutputStream param1)
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// The same chain applies here: the base constructors throw before this body runs.
  /// </summary>
  protected DataOutputStream()
  { //HANDCODED-BEGIN
    ProxyCalledExceptionMsg = "Configuration error:\nThis exception is thrown by a Ja.NET-generated proxy file. \nThis method should not be invoked; it is only used at compile time.\nCheck the remoting.config file or remoting configuration.";
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public int size()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// new hides the base write instead of overriding it, so a call made through an OutputStream or
  /// FilterOutputStream reference binds to that class's method, not this one.
  /// </summary>
  public new void write(byte[] param1, int param2, int param3)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public new void write(int param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// Hides FilterOutputStream.flush in the same way, so the static type of the reference decides
  /// which body runs.
  /// </summary>
  public new void flush()
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  /// <summary>
  /// The typed writers below carry no new modifier and hide no base member; each throws using this
  /// class's message field.
  /// </summary>
  public void writeInt(int param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void writeByte(int param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void writeLong(long param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void writeShort(int param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void writeUTF(string param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void writeBytes(string param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void writeFloat(float param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void writeChar(int param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void writeBoolean(bool param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void writeChars(string param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
  public void writeDouble(double param1)
  { //HANDCODED-BEGIN
    throw new System.Exception(ProxyCalledExceptionMsg);
    //HANDCODED-END
  }
}
}
