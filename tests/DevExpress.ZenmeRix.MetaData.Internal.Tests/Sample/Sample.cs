/*
 * Declares the assembly attributes and the types whose metadata the scope tests look up by name.
 * These give a constant, an auto-property, an event, optional parameters, a generic method and a
 * call to it, a try/catch/finally body, a nested type, a DllImport, a struct with explicit layout,
 * an enum and an internal type.
 */
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

[assembly: AssemblyVersion("1.2.3.4")]
[assembly: InternalsVisibleTo("MetaDataSample.Friend")]

namespace MetaDataSample {
	public interface IShape {
		double Area { get; }
	}
	[Obsolete("Use Square", false)]
	public class Shape : IShape {
		public const int Sides = 4;
		string _Name = "box";
		public event EventHandler Changed;
		public double Width { get; set; }
		public virtual double Area { get { return Width * Width; } }
		public int Clamp(int value, int min = 0, int max = 10) {
			if (value < min)
				return min;
			if (value > max)
				return max;
			return value;
		}
		public static int Sum(List<int> items) {
			int total = 0;
			foreach (int item in items)
				total += item;
			return total;
		}
		/// <summary>
		/// The try, catch and finally give this body two exception handlers, and value.ToString()
		/// is the callvirt the tests look for.
		/// </summary>
		public string Describe(object value) {
			try {
				return value.ToString() + _Name;
			} catch (NullReferenceException) {
				return "null";
			} finally {
				if (Changed != null)
					Changed(this, EventArgs.Empty);
			}
		}
		public T First<T>(IList<T> list) {
			return list[0];
		}
		public int FirstNumber(IList<int> numbers) {
			// The only call in this body goes to First with T as int, which is an instantiation
			// rather than the generic definition.
			return First(numbers);
		}
		public class Inner {
			public int X;
		}
		[DllImport("libc", EntryPoint = "getpid")]
		public static extern int GetProcessId();
	}
	[StructLayout(LayoutKind.Sequential, Pack = 4)]
	public struct Point {
		public int X;
		public int Y;
	}
	public enum Color {
		Red = 1,
		Green = 2
	}
	internal class Hidden {
	}
}
