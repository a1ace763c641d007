/*
 * These tests call the event multicaster directly and check what reaches handlers attached to the
 * grid wrapper. Argument-free events must arrive in call order with the grid as sender. Argument
 * values must pass through unchanged. Writes a handler makes to ref arguments must come back to
 * the caller, and with no handler those arguments return as they went in. xUnit builds a new class
 * instance per test, so each test gets its own grid and multicaster.
 */
using System.Collections.Generic;
using AxvsFlexLib;
using Xunit;

/// <summary>
/// The grid control raises its events through the multicaster, as the tests do here.
/// </summary>
public class AxvsFlexArrayEventTests
{
    private readonly AxvsFlexArray grid = new AxvsFlexArray();
    /// <summary>
    /// Built in the constructor around the grid above, so its calls raise events on that same grid.
    /// </summary>
    private readonly AxvsFlexArrayEventMulticaster control;

    public AxvsFlexArrayEventTests()
    {
        control = new AxvsFlexArrayEventMulticaster(grid);
    }

    [Fact]
    public void EventsWithoutArgumentsReachTheirHandlersWithTheGridAsSender()
    {
        var raised = new List<string>();
        // Each handler records its event name and checks the sender, so the list shows the order
        // of dispatch.
        System.EventHandler handler(string name) => (sender, e) => { Assert.Same(grid, sender); raised.Add(name); };
        grid.SelChange += handler("SelChange");
        grid.RowColChange += handler("RowColChange");
        grid.EnterCell += handler("EnterCell");
        grid.LeaveCell += handler("LeaveCell");
        grid.Scroll += handler("Scroll");
        grid.ClickEvent += handler("Click");
        grid.DblClick += handler("DblClick");
        grid.Collapsed += handler("Collapsed");
        grid.AfterDataRefresh += handler("AfterDataRefresh");
        control.SelChange();
        control.RowColChange();
        control.EnterCell();
        control.LeaveCell();
        control.Scroll();
        control.Click();
        control.DblClick();
        control.Collapsed();
        control.AfterDataRefresh();
        Assert.Equal(new[] { "SelChange", "RowColChange", "EnterCell", "LeaveCell", "Scroll", "Click", "DblClick", "Collapsed", "AfterDataRefresh" }, raised);
    }

    [Fact]
    public void ArgumentsReachTheHandlers()
    {
        var seen = new List<string>();
        // Formatting every argument into one string checks both the values and their order in a
        // single comparison.
        grid.MouseDownEvent += (sender, e) => seen.Add($"down {e.button} {e.shift} {e.x} {e.y}");
        grid.MouseMoveEvent += (sender, e) => seen.Add($"move {e.button} {e.shift} {e.x} {e.y}");
        grid.MouseUpEvent += (sender, e) => seen.Add($"up {e.button} {e.shift} {e.x} {e.y}");
        grid.UserResized += (sender, e) => seen.Add($"resized {e.row} {e.col}");
        grid.AfterEdit += (sender, e) => seen.Add($"edited {e.row} {e.col}");
        control.MouseDown(1, 2, 300, 400);
        control.MouseMove(0, 1, 301, 401);
        control.MouseUp(1, 0, 302, 402);
        control.UserResized(5, 6);
        control.AfterEdit(7, 8);
        Assert.Equal(new[] { "down 1 2 300 400", "move 0 1 301 401", "up 1 0 302 402", "resized 5 6", "edited 7 8" }, seen);
    }

    [Fact]
    public void WhatAHandlerWritesGoesBackToTheControl()
    {
        // Trace: the handler sets row1 to 9 and row2 to 8, and cmp becomes 8 - 9 = -1; all three
        // flow back to the locals.
        grid.Compare += (sender, e) => { e.row1 = 9; e.row2 = 8; e.cmp = (short)(e.row2 - e.row1); };
        grid.KeyDownEvent += (sender, e) => { e.keyCode = 0; e.shift = 4; };
        grid.KeyUpEvent += (sender, e) => e.keyCode = 27;
        // 'a' (97) comes back as 'A' (65).
        grid.KeyPressEvent += (sender, e) => e.keyAscii = (short)char.ToUpper((char)e.keyAscii);
        // Called below with column 0, so the key is cleared to 0.
        grid.KeyPressEdit += (sender, e) => e.keyAscii = (short)(e.col == 0 ? 0 : e.keyAscii);
        grid.BeforeEdit += (sender, e) => e.cancel = e.row == 0;
        grid.Validate += (sender, e) => e.cancel = !e.cancel;
        grid.BeforeDataRefresh += (sender, e) => e.cancel = true;

        short row1 = 1, row2 = 2, cmp = 0;
        control.Compare(ref row1, ref row2, ref cmp);
        Assert.Equal(new short[] { 9, 8, -1 }, new[] { row1, row2, cmp });
        short keyCode = 65;
        control.KeyDown(ref keyCode, 1);
        Assert.Equal(0, keyCode);
        // keyCode enters as 0, left there by KeyDown.
        control.KeyUp(ref keyCode, 1);
        Assert.Equal(27, keyCode);
        short keyAscii = (short)'a';
        control.KeyPress(ref keyAscii);
        Assert.Equal((short)'A', keyAscii);
        control.KeyPressEdit(3, 0, ref keyAscii);
        Assert.Equal(0, keyAscii);
        bool cancel = false;
        control.BeforeEdit(0, 1, ref cancel);
        Assert.True(cancel);
        // Row 2 gives false although cancel entered as true, so the handler's write replaces the
        // incoming value.
        control.BeforeEdit(2, 1, ref cancel);
        Assert.False(cancel);
        // The handler inverts the false left by the previous call, giving true.
        control.Validate(2, 1, ref cancel);
        Assert.True(cancel);
        // Reset so the true asserted below can only come from the handler.
        cancel = false;
        control.BeforeDataRefresh(ref cancel);
        Assert.True(cancel);
    }

    [Fact]
    public void WithoutHandlersTheControlGetsItsOwnValuesBack()
    {
        // Non-zero starting values, so an unchanged result cannot be mistaken for a default zero.
        short row1 = 1, row2 = 2, cmp = 3, keyCode = 65, keyAscii = 97;
        bool cancel = true;
        control.Compare(ref row1, ref row2, ref cmp);
        control.KeyDown(ref keyCode, 0);
        control.KeyPress(ref keyAscii);
        control.Validate(1, 1, ref cancel);
        // Raising an event with no handler attached must not throw.
        control.SelChange();
        Assert.Equal(new short[] { 1, 2, 3, 65, 97 }, new[] { row1, row2, cmp, keyCode, keyAscii });
        Assert.True(cancel);
    }
}
