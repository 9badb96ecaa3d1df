// Stand-in for the printer component's creatable factory class, which this machine lacks (see README).
namespace RaldeRex
{
    public class PrinterFactory
    {
        public Printer Printer(string name, string unused)
        {
            return new StandInPrinter(name == "" ? "Raster Printer (stand-in)" : name);
        }
    }
}
