/*
 * Declares helloWorld, a remote call returning a string, on objects from HelloHome.create.
 */
namespace myEjb
{
    public interface HelloRemote :
        javax.ejb.EJBObject,
        java.rmi.Remote
    {
        string helloWorld();
    }
}
