/*
 * Tests how the AxctGrid wrapper carries control notifications to its events, and how it behaves
 * before any control is attached. The first two tests call notification methods on an
 * AxctGridEventMulticaster built for a new grid. They check which grid events fire, with which
 * sender and arguments, and that values a handler assigns to ref arguments come back to the
 * caller. The third test checks that property gets, property sets and method calls throw
 * InvalidActiveXStateException with the member's name in its text, while Enabled and Font keep the
 * values set on them.
 */
using System.Drawing;
using System.Windows.Forms;
using AxCTGRIDLib;
using Xunit;

// The control itself can't be hosted here (no ActiveX under Mono): notifications are sent through
// the sink that CreateSink connects, made for the grid as CreateSink makes it.
public class AxctGridTests
{
    [Fact]
    public void Notifications_reach_the_grids_events_and_a_changed_key_code_goes_back()
    {
        var grid = new AxctGrid();
        var sink = new AxctGridEventMulticaster(grid);
        int clicks = 0, editedRow = -1, editedColumn = -1, changedRow = -1;
        short headerColumn = -1;
        grid.ClickEvent += (s, e) => clicks++;
        grid.AfterCellEdit += (s, e) => { Assert.Same(grid, s); editedRow = e.nIndex; editedColumn = e.nColumn; };
        grid.Change += (s, e) => changedRow = e.nIndex;
        grid.HeaderClick += (s, e) => headerColumn = e.nColumn;
        // Only key code 13 is rewritten, to 9; the later KeyDown with 65 checks that other codes
        // pass through unchanged.
        grid.KeyDownEvent += (s, e) => { if (e.keyCode == 13) e.keyCode = 9; };
        // Both ref arguments are changed here, so the asserts prove the sink writes each one back
        // to the caller's locals.
        grid.CellKeyPress += (s, e) => { e.nKeyAscii = 0; e.bCancel = true; };

        sink.Click();
        sink.AfterCellEdit(7, 2);
        sink.Change(4);
        sink.HeaderClick(3);
        short enter = 13, other = 65, ascii = 97;
        bool cancel = false;
        // Passed by ref so the asserts can see what the KeyDown handler assigned.
        sink.KeyDown(ref enter, 0);
        sink.KeyDown(ref other, 0);
        sink.CellKeyPress(1, 1, ref ascii, ref cancel);

        Assert.Equal(1, clicks);
        Assert.Equal(7, editedRow);
        Assert.Equal(2, editedColumn);
        Assert.Equal(4, changedRow);
        Assert.Equal(3, headerColumn);
        Assert.Equal(9, enter);
        Assert.Equal(65, other);
        Assert.Equal(0, ascii);
        Assert.True(cancel);
    }

    [Fact]
    public void A_notification_with_no_handler_is_ignored()
    {
        // No handlers are subscribed, so these calls must not throw and must leave the ref key as
        // it was.
        var sink = new AxctGridEventMulticaster(new AxctGrid());
        short key = 13;
        sink.KeyDown(ref key, 0);
        sink.FirstDraw();
        Assert.Equal(13, key);
    }

    [Fact]
    public void Members_used_before_the_control_is_attached_throw_naming_the_member_but_Enabled_and_Font_fall_back()
    {
        var grid = new AxctGrid();
        var get = Assert.Throws<AxHost.InvalidActiveXStateException>(() => grid.ButtonWidth);
        Assert.Contains("ButtonWidth", get.ToString());
        var set = Assert.Throws<AxHost.InvalidActiveXStateException>(() => grid.TitleText = "x");
        Assert.Contains("TitleText", set.ToString());
        var call = Assert.Throws<AxHost.InvalidActiveXStateException>(() => grid.SortGrid());
        Assert.Contains("SortGrid", call.ToString());

        // Unlike the members above, these two read back the set values without an attached
        // control.
        grid.Enabled = false;
        Assert.False(grid.Enabled);
        var font = new Font(FontFamily.GenericSansSerif, 11f);
        grid.Font = font;
        Assert.Equal(font, grid.Font);
    }
}
