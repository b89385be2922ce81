/*
 * Declares the Java iterator contract that Collection.iterator returns for stepping through
 * elements.
 */
namespace java.util {
	using System;
	public interface Iterator {
		System.Object next();
		bool hasNext();
		void remove();
	}
}
