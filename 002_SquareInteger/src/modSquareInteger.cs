/*
 * Prints a tab-separated table of the integers 1 to 10 and their squares, then waits for Enter.
 */
using System;

using Microsoft.VisualBasic.CompilerServices;

namespace SquareInteger
{
	[StandardModule]
	internal sealed class modSquareInteger
	{
		[STAThread]
		public static void Main()
		{
			Console.WriteLine("Number\tSquare\r\n");
			
			for (int i = 1; i <= 10; i++)
			{
				Console.WriteLine(i + "\t" + modSquareInteger.Square(i));
			}
			
			Console.ReadLine();
		}
		
		public static int Square(int y)
		{
			// Pow returns a double, so it is rounded and cast back to int; the checked cast throws
			// OverflowException past int range, e.g. y = 46341.
			return checked((int)Math.Round(Math.Pow(y, 2)));
		}
	}
}
