/*
 * Default message settings; DEFAULT_DELIVERY_MODE 2 matches DeliveryMode.PERSISTENT, and time to
 * live defaults to 0.
 */
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace javax.jms
{
public class MessageConstants
{
  MessageConstants() {}
  public static readonly int DEFAULT_DELIVERY_MODE = 2;
  public static readonly int DEFAULT_PRIORITY = 4;
  public static readonly long DEFAULT_TIME_TO_LIVE = 0L;
}
}
