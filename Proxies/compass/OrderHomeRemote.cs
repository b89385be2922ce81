/*
 * EJB home for orders: clients create one from user, trip and card details, or find it by id.
 */
namespace compass {
    public interface OrderHomeRemote : javax.ejb.EJBHome, java.rmi.Remote {
        OrderRemote create(string userId, int tripId, string ccType, string ccNumber,
                           string ccExpiration);

        OrderRemote findByPrimaryKey(int orderId);
    }
}
