/*
 * Rolls twenty simulated six-sided dice and shows the results in one message box, five numbers per
 * line.
 */
using System;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace RandomInteger
{
	static class modRandomInteger
	{
		[STAThread]
		public static void Main()
		{
			Random randomObject = new Random();
			string strMessage = "";
			// Counting from 1 while the index is at most 20 gives exactly twenty rolls.
			int intLoopIndex = 1;
			
			do
			{
				//Generates a random number from 1 to 6
				int RandomNumber = randomObject.Next(1, 7);
				strMessage = strMessage + RandomNumber.ToString() + " ";
				
				// Indexes 5, 10, 15 and 20 each end a row, so the message shows four rows of five.
				if (intLoopIndex % 5 == 0)
				{
					strMessage += "\r\n";
				}
				
				intLoopIndex++;
			}
			while (intLoopIndex <= 20);
			
			MessageBox.Show(strMessage, "20 Random Numbers from 1 to 6", MessageBoxButtons.OK, MessageBoxIcon.Information);
		}
	}
}
