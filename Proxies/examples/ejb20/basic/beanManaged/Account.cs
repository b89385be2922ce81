/*
 * Declares a remote account whose operations exchange amounts and balances as doubles.
 */
namespace examples.ejb20.basic.beanManaged {
	public interface Account : javax.ejb.EJBObject, java.rmi.Remote {
		double deposit(double param1);
		double withdraw(double param1);
		double balance();
	}
}
