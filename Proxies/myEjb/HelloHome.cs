/*
 * Declares create, the EJB home factory that returns HelloRemote objects.
 */
namespace myEjb
{
    public interface HelloHome :
        javax.ejb.EJBHome,
        java.rmi.Remote
    {
        HelloRemote create();
    }
}
