/*
 * Runs three blocks, each starting an int at 2 and printing it before and after a call, to
 * contrast passing a value-type argument by value with passing it by reference.
 */
using System;

namespace ByRefTest
{
    internal sealed partial class modByRefTest
    {
        /// <summary>
        /// Entry point of the demo; each block starts from 2 so the three printed results can be
        /// compared directly.
        /// </summary>
        [STAThread]
        public static void Main()
        {
            int number1 = 2;
            Console.WriteLine("Passing a value-type argument by value:");
            Console.WriteLine("Before calling SquareByValue, number1 is {0}", number1);
            // The method gets only a copy of number1, so the next line prints 2 whatever the
            // method does.
            modByRefTest.SquareByValue(number1);
            Console.WriteLine("After returning from SquareByValue, number1 is {0}\r\n", number1);

            int number2 = 2;
            Console.WriteLine("Passing a value-type argument by reference:");
            Console.WriteLine("Before calling SquareByReference, number2 is {0}", number2);
            // Any assignment the method makes to its parameter changes number2 itself.
            modByRefTest.SquareByReference(ref number2);
            Console.WriteLine("After returning from SquareByReference, number2 is {0}\r\n", number2);

            int number3 = 2;
            Console.WriteLine("Passing a value-type argument by reference, but in parentheses:");
            Console.WriteLine("Before calling SquareByReference using parentheses, number3 is {0}", number3);
            // Only the copy number4 is passed by ref, so number3 still prints 2.
            int number4 = number3;
            modByRefTest.SquareByReference(ref number4);
            Console.WriteLine("After returning from SquareByReference, number3 is {0}", number3);

            // Blocks until a line is entered, keeping the output visible.
            Console.ReadLine();
        }
    }
}
