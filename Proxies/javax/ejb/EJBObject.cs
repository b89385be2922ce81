/*
 * Declares the base remote bean contract extended by Account, exposing removal and its primary
 * key.
 */
namespace javax.ejb {
	using System;
	public interface EJBObject : java.rmi.Remote {
		void remove();
		System.Object getPrimaryKey();
	}
}
