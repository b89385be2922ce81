/*
 * Declares the base remote home contract extended by AccountHome, with one object-argument
 * removal.
 */
namespace javax.ejb {
	using System;
	public interface EJBHome : java.rmi.Remote {
		void remove(System.Object param1);
	}
}
