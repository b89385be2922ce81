using System;

namespace compass {
    /// <summary>
    /// Remote view of one order; the order number is read-only here, while customer, trip and card
    /// fields can each be changed.
    /// </summary>
    public interface OrderRemote : javax.ejb.EJBObject, java.rmi.Remote {
        // Get the first field in Order Primary Key
        int getOrderId();

        // Get the other fields
        String getUserId();

        // Set the other fields
        void setUserId(String userId);

        // Get the other fields
        int getTripId();

        // Set the other fields
        void setTripId(int tripId);

        // Get the other fields
        String getCCType();

        // Set the other fields
        void setCCType(String ccType);

        // Get the other fields
        String getCCNumber();

        // Set the other fields
        void setCCNumber(String ccNumber);

        // Get the other fields
        String getCCExpiration();

        // Set the other fields
        void setCCExpiration(String ccExpiration);
    }
}
