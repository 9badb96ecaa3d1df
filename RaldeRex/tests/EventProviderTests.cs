/*
 * Tests how handlers added to and removed from the printer's document events behave when the
 * printer fires those events directly.
 */
using RaldeRex;
using Xunit;

public class EventProviderTests
{
    readonly Printer printer = new PrinterFactory().Printer("", "");
    /// <summary>
    /// xUnit makes a new instance per test, so each test gets a fresh printer and zeroed counters.
    /// </summary>
    int first, second;

    int First() { first++; return 0; }
    int Second() { second++; return 0; }

    void FireStartDoc() => ((IProxy_IPrinterEvents)printer).Fire_OnStartDoc();

    [Fact]
    public void HandlerAddedTwiceRunsTwiceAndNeedsTwoRemoves()
    {
        printer.OnStartDoc += First;
        printer.OnStartDoc += First;
        printer.OnStartDoc += Second;
        FireStartDoc();
        Assert.Equal(2, first);

        // Each removal drops one copy: first goes 2, then 3, then stays 3.
        printer.OnStartDoc -= First;
        FireStartDoc();
        Assert.Equal(3, first);

        printer.OnStartDoc -= First;
        FireStartDoc();
        Assert.Equal(3, first);
    }

    [Fact]
    public void RemovingOneOrAnUnknownHandlerLeavesTheOthers()
    {
        printer.OnStartDoc += First;
        printer.OnStartDoc += Second;
        printer.OnStartDoc -= First;
        // Removing from OnEndDoc a handler it never had must not throw.
        printer.OnEndDoc -= Second;
        FireStartDoc();
        Assert.Equal(0, first);
        Assert.Equal(1, second);
    }

    [Fact]
    public void SinkAnswersOnlyItsOwnEvent()
    {
        printer.OnStartDoc += First;
        printer.OnEndDoc += Second;
        ((IProxy_IPrinterEvents)printer).Fire_OnEndDoc();
        Assert.Equal(0, first);
        Assert.Equal(1, second);
    }
}
