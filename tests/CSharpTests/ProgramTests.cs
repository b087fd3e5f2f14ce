/*
 * Runs two demos in-process and checks what they show: the ByRef demo through redirected console
 * streams, and the random-die demo by reading the message box it opens.
 */
using System;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

public class ProgramTests
{
    [Fact]
    public void ByRefTestSquaresOnlyTheVariablePassedByReference()
    {
        var output = new StringWriter();
        var standardOutput = Console.Out;
        Console.SetOut(output);
        // Main ends with Console.ReadLine, so one supplied newline lets it return instead of
        // waiting.
        Console.SetIn(new StringReader("\n"));
        ByRefTest.modByRefTest.Main();
        Console.SetOut(standardOutput);

        Assert.Contains("After returning from SquareByValue, number1 is 2", output.ToString());
        Assert.Contains("After returning from SquareByReference, number2 is 4", output.ToString());
        Assert.Contains("After returning from SquareByReference, number3 is 2", output.ToString());
    }

    [Fact]
    public void RandomIntegerShowsFourRowsOfFiveDieValues()
    {
        string caption = null, message = null;
        var timer = new Timer { Interval = 100 };
        // Main stays blocked while the box is open; this tick, raised by the message loop after
        // 100 ms, records and closes the box so Main can return.
        timer.Tick += (sender, e) =>
        {
            timer.Stop();
            var box = Application.OpenForms[0];
            caption = box.Text;
            message = (string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box);
            box.Close();
        };
        timer.Start();
        RandomInteger.modRandomInteger.Main();

        Assert.Equal("20 Random Numbers from 1 to 6", caption);
        // Dropping empty entries keeps a trailing line break from counting as a fifth row.
        var rows = message.Split(new[] { "\r\n" }, StringSplitOptions.RemoveEmptyEntries);
        Assert.Equal(4, rows.Length);
        foreach (var row in rows)
        {
            var numbers = row.Trim().Split(' ');
            Assert.Equal(5, numbers.Length);
            Assert.All(numbers, number => Assert.InRange(int.Parse(number), 1, 6));
        }
    }
}
