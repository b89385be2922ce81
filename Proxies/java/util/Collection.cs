/*
 * Declares the Java collection contract in C#, letting remote calls such as the big-account finder
 * return a typed collection to query and traverse.
 */
namespace java.util {
	using System;
	public interface Collection {
		bool addAll(Collection param1);
		bool add(System.Object param1);
		bool contains(System.Object param1);
		int size();
		System.Object[] toArray(System.Object[] param1);
		System.Object[] toArray();
		Iterator iterator();
		bool remove(System.Object param1);
		void clear();
		bool isEmpty();
		bool containsAll(Collection param1);
		bool removeAll(Collection param1);
		bool retainAll(Collection param1);
	}
}
