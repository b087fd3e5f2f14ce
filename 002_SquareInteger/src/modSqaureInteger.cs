using System;

using Microsoft.VisualBasic;

using Microsoft.VisualBasic.CompilerServices;

namespace SquareInteger
{
	[StandardModule]
	internal sealed class modSqaureInteger
	{
		[STAThread]
		public static void Main()
		{
			// The trailing \r\n plus WriteLine's own newline leaves a blank line under the header.
			Console.WriteLine("Number\tSquare\r\n");
			
			int i = 1;
			for (; i <= 10; i = checked(i + 1))
			{
				Console.WriteLine(Conversions.ToString(i) + "\t" + Conversions.ToString(modSqaureInteger.Square(i)));
			}
			
			// Holds the console window open until Enter is pressed.
			Console.ReadLine();
		}
		
		public static int Square(int y)
		{
			double d = Conversions.ToDouble(y);
			double pow = Math.Pow(d, Conversions.ToDouble(2));
			// Math.Pow returns a double, so rounding before the checked cast keeps an exact square
			// like 100 from truncating to 99 if computed slightly low.
			return checked((int)Math.Round(pow));
		}
	}
}
