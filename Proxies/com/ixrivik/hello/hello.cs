/*
 * Declares a remote contract with one string-to-string call, and a home contract whose create
 * returns that remote contract.
 */
namespace com.ixrivik.hello
{
    using System.Runtime.Remoting.Proxies;
    using System.Runtime.Remoting.Lifetime;

    #region HelloJanet - Remote Interface
    //
    // HelloJanet - Remote Interface
    //
    public interface HelloJanet : javax.ejb.EJBObject
    {
        string hello(string param1);
    }
    #endregion

    #region HelloJanetHome - Constructors
    //
    // HelloJanetHome - Constructors
    //
    public interface HelloJanetHome : javax.ejb.EJBHome
    {
        /// <summary>
        /// Takes no arguments and yields the remote interface on which hello is called.
        /// </summary>
        HelloJanet create();
    }
    #endregion

}
