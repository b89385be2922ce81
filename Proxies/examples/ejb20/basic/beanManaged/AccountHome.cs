/*
 * Declares the remote factory that creates accounts and finds them singly or as a collection.
 */
namespace examples.ejb20.basic.beanManaged {
	public interface AccountHome : javax.ejb.EJBHome, java.rmi.Remote {
		Account create(string param1,double param2);
		Account findByPrimaryKey(string param1);
		java.util.Collection findBigAccounts(double param1);
	}
}
