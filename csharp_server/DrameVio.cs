/*
 * Wraps one integer x and offers small operations on strings, arrays, numbers, bools and DrameVio
 * values. No method keeps state between calls or needs a call order, and each method returns a
 * fresh result rather than changing its arguments.
 */
using System;
using System.Linq;

/*
  Calling C# from Janet
  Important: Only subclasses of MarshalByRefObject can be passed to a
  mutator library.
 */

namespace csharp_server
{
  public class DrameVio : MarshalByRefObject
  {
    private int _x;

    public int x {
      get { return _x; }
      set { _x = value; }
    }

    public DrameVio() {
      this.x = 0;
    }

    public DrameVio(int x) {
      this.x = x;
    }

    public string ReverseString(string s) {
      // Reverses by UTF-16 code unit.
      char[] arr = s.ToCharArray();
      Array.Reverse(arr);
      return new string(arr);
    }

    public string[] ReverseStringArray(string[] arr) {
      var retVal = new string[arr.Length];
      for (int i = 0; i < arr.Length; ++i) {
        // Mirrors each index: for length 3, i=0 lands in slot 2 and i=2 in slot 0.
        retVal[(arr.Length-i)-1] = arr[i];
      }
      return retVal;
    }

    public int Add(int a, int b) { return a + b; }
    public float Add(float a, float b) { return a + b; }
    public DrameVio Add(DrameVio a, DrameVio b) {
      // Builds a new object, so neither a nor b is changed.
      return new DrameVio(a.x + b.x);
    }

    public int SumArray(int[] arr) {
      int sum = 0;
      for (int i = 0; i < arr.Length; ++i) {
        sum += arr[i];
      }
      return sum;
    }

    public DrameVio SumObjArray(DrameVio[] arr) {
      // Starts from x=0, so an empty array gives x of 0.
      var retVal = new DrameVio();
      for (int i = 0; i < arr.Length; ++i) {
        retVal.x += arr[i].x;
      }
      return retVal;
    }

    public int[] ReverseArray(int[] arr) {
      var retVal = new int[arr.Length];
      for (int i = 0; i < arr.Length; ++i) {
        retVal[(arr.Length-i)-1] = arr[i];
      }
      return retVal;
    }

    public bool Flip(bool val) { return !val; }
  }
}
