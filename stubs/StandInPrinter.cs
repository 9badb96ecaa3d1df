// Stand-in for the printer component's printer object, a COM server and printer driver that this
// machine lacks (see README). It keeps its settings and its event sinks, and refuses every print
// for want of a valid protection key.
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace RaldeRex
{
    public class StandInPrinter : Printer, IProxy_IPrinterEvents, IConnectionPointContainer, IConnectionPoint
    {
        const int CONNECT_E_NOCONNECTION = unchecked((int)0x80040200);

        readonly _IPrinterEvents_Event events;
        readonly Dictionary<int, _IPrinterEvents> sinks = new Dictionary<int, _IPrinterEvents>();
        int lastCookie;
        internal StandInDevMode settings;

        public StandInPrinter(string name)
        {
            Name = name;
            settings = new StandInDevMode(this);
            // As the runtime does for a COM object: the provider named by the event interface,
            // with this printer as its connection point container.
            var eventInterface = (ComEventInterfaceAttribute)Attribute.GetCustomAttribute(typeof(_IPrinterEvents_Event), typeof(ComEventInterfaceAttribute));
            events = (_IPrinterEvents_Event)Activator.CreateInstance(eventInterface.EventProvider,
                BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, new object[] { this }, null);
        }

        public string Name { get; }

        public IDevMode DevMode => settings.Copy();

        // No protection key is valid for this stand-in, so what is set here is never checked.
        public string ProtectionKey { set { } }

        public string ProtectionDevCode { set { } }

        public void PrintDocument(string documentFileName, int waitForFinish)
        {
            Fire_OnError();
        }

        public void WaitForPrintEvent(PrintEvent @event, uint timeOut) => throw new NotImplementedException();

        event _IPrinterEvents_OnStartDocEventHandler _IPrinterEvents_Event.OnStartDoc { add { events.OnStartDoc += value; } remove { events.OnStartDoc -= value; } }
        event _IPrinterEvents_OnStartPageEventHandler _IPrinterEvents_Event.OnStartPage { add { events.OnStartPage += value; } remove { events.OnStartPage -= value; } }
        event _IPrinterEvents_OnEndPageEventHandler _IPrinterEvents_Event.OnEndPage { add { events.OnEndPage += value; } remove { events.OnEndPage -= value; } }
        event _IPrinterEvents_OnEndDocEventHandler _IPrinterEvents_Event.OnEndDoc { add { events.OnEndDoc += value; } remove { events.OnEndDoc -= value; } }
        event _IPrinterEvents_OnErrorEventHandler _IPrinterEvents_Event.OnError { add { events.OnError += value; } remove { events.OnError -= value; } }

        void Fire(Func<_IPrinterEvents, int> call)
        {
            foreach (var sink in sinks.Values)
            {
                call(sink);
            }
        }

        public void Fire_OnStartDoc() => Fire(sink => sink.OnStartDoc());
        public void Fire_OnStartPage() => Fire(sink => sink.OnStartPage());
        public void Fire_OnEndPage() => Fire(sink => sink.OnEndPage());
        public void Fire_OnEndDoc() => Fire(sink => sink.OnEndDoc());
        public void Fire_OnError() => Fire(sink => sink.OnError());

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            if (riid != typeof(_IPrinterEvents).GUID)
            {
                throw new COMException("No connection point for this interface", CONNECT_E_NOCONNECTION);
            }
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = ++lastCookie;
            // A sink that is not an _IPrinterEvents makes this cast throw InvalidCastException in
            // this stub, whereas a COM Advise returns CONNECT_E_CANNOTCONNECT.
            sinks.Add(pdwCookie, (_IPrinterEvents)pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            // An unknown cookie is ignored here, whereas a COM Unadvise reports
            // CONNECT_E_NOCONNECTION for a cookie that names no connection.
            sinks.Remove(dwCookie);
        }

        /// <summary>
        /// These four throw NotImplementedException in this stub, while a COM connection point
        /// answers them.
        /// </summary>
        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) => throw new NotImplementedException();
        public void GetConnectionInterface(out Guid pIID) => throw new NotImplementedException();
        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) => throw new NotImplementedException();
        public void EnumConnections(out IEnumConnections ppEnum) => throw new NotImplementedException();
    }

    // The printer's settings. The printer hands out copies; Set() on a copy makes its values the
    // printer's settings.
    class StandInDevMode : IDevMode
    {
        readonly StandInPrinter printer;
        Dictionary<string, string> formatParameters = new Dictionary<string, string>();

        public StandInDevMode(StandInPrinter printer)
        {
            this.printer = printer;
        }

        public int PaperForm { get; set; }
        public int PaperOrientation { get; set; } = 1;
        public int PaperWidth { get; set; } = 2159;
        public int PaperLength { get; set; } = 2794;
        public int HorzResolution { get; set; }
        public int VertResolution { get; set; }
        public int Crop { get; set; }
        public ImageFormat Format { get; set; }
        public int Brightness { get; set; }
        public int Contrast { get; set; }
        public double Gamma { get; set; }
        public SaveModel SaveModel { get; set; }
        public string OutputFileName { get; set; } = "";
        public CollisionResolution CollisionResolution { get; set; }
        public string PostPrintApplication { get; set; }

        public string this[string pName]
        {
            get => formatParameters[pName];
            set => formatParameters[pName] = value;
        }

        public StandInDevMode Copy()
        {
            var copy = (StandInDevMode)MemberwiseClone();
            copy.formatParameters = new Dictionary<string, string>(formatParameters);
            return copy;
        }

        public void Set()
        {
            printer.settings = Copy();
        }

        public void Reset() => throw new NotImplementedException();
    }
}
