/*
 * Holds two delivery-mode codes behind a private constructor, so no instances exist.
 */
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
namespace javax.jms
{
public class DeliveryMode
{
  DeliveryMode() {}
  public static readonly int NON_PERSISTENT = 1;
  public static readonly int PERSISTENT = 2;
}
}
