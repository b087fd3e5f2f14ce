namespace ByRefTest
{
    /// <summary>
    /// Squares its argument, once on a copy and once on the caller's own variable.
    /// </summary>
    internal sealed partial class modByRefTest
    {
        public static void SquareByValue(int number)
        {
            number = number * number;
        }

        public static void SquareByReference(ref int number)
        {
            number = number * number;
        }
    }
}
