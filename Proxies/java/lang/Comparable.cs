/*
 * Declares one method that compares this object with another and returns an int.
 */
namespace java.lang {
    public interface Comparable {
        int compareTo(object other);
    }
}
