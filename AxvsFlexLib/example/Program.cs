// Example of the two wrappers without the ActiveX controls, which cannot be hosted here: this
// program plays the grid control's part and calls the event multicaster as the control would.
using System;
using System.Windows.Forms;
using AxvsFlexLib;

static class Program
{
    [STAThread]
    static void Main()
    {
        var grid = new AxvsFlexArray();
        // Sorts the rows in descending order, and column 0 cannot be edited.
        grid.Compare += (sender, e) => e.cmp = (short)Math.Sign(e.row2 - e.row1);
        grid.BeforeEdit += (sender, e) => e.cancel = e.col == 0;

        var control = new AxvsFlexArrayEventMulticaster(grid);
        short row1 = 1, row2 = 2, cmp = 0;
        control.Compare(ref row1, ref row2, ref cmp);
        Console.WriteLine("Compare(row1 1, row2 2): the handler sent back cmp = {0}", cmp);
        foreach (short col in new short[] { 0, 1 })
        {
            bool cancel = false;
            control.BeforeEdit(3, col, ref cancel);
            Console.WriteLine("BeforeEdit(row 3, col {0}): the handler sent back cancel = {1}", col, cancel);
        }

        var text = new AxvsFlexString();
        try
        {
            Console.WriteLine(text.Pattern);
        }
        catch (AxHost.InvalidActiveXStateException e)
        {
            Console.WriteLine("AxvsFlexString.Pattern before its control exists: {0}", e);
        }
    }
}
