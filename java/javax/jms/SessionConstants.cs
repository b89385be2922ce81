/*
 * Three acknowledgement-mode codes numbered 1 to 3; as static readonly rather than const, they
 * cannot serve as switch case labels.
 */
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace javax.jms
{
public class SessionConstants
{
  SessionConstants() {}
  public static readonly int AUTO_ACKNOWLEDGE = 1;
  public static readonly int CLIENT_ACKNOWLEDGE = 2;
  public static readonly int DUPS_OK_ACKNOWLEDGE = 3;
}
}
