#pragma warning disable CS0108
#pragma warning disable CS1591

namespace RaldeRex
{

    /// <summary>
    /// Event sink handed to the component: each _IPrinterEvents method it implements runs the
    /// matching delegate field, and the int result goes back to the caller as the COM return value.
    /// FHidden keeps the type out of type-library browsers, and ClassInterfaceType.None means COM
    /// sees only the interfaces it implements explicitly, with no generated class interface.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IPrinterEvents_SinkHelper :
        _IPrinterEvents
    {
        /// <summary>
        /// Each event has its own public field so that code outside the class can attach a handler
        /// directly. A null field means nobody listens, and the matching method then returns 0. If
        /// a multicast delegate is stored here, every handler runs and the method returns the last
        /// handler's result.
        /// </summary>
        public _IPrinterEvents_OnStartDocEventHandler m_OnStartDocDelegate;

        public _IPrinterEvents_OnStartPageEventHandler m_OnStartPageDelegate;

        public _IPrinterEvents_OnEndPageEventHandler m_OnEndPageDelegate;

        public _IPrinterEvents_OnEndDocEventHandler m_OnEndDocDelegate;

        public _IPrinterEvents_OnErrorEventHandler m_OnErrorDelegate;

        /// <summary>
        /// Cookie for the connection this sink belongs to. It starts at 0, and nothing in this
        /// class reads it or changes it afterwards. Under standard COM connection-point rules, the
        /// cookie returned when the sink is advised is what unadvising later needs, so the
        /// connecting code has to store it here.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Called by the component through DispId 1 of _IPrinterEvents. Because that interface uses
        /// PreserveSig, the returned int is passed back to the component unchanged as an HRESULT
        /// and is not turned into an exception.
        /// </summary>
        public int OnStartDoc()
        {
            if ((this.m_OnStartDocDelegate != null))
            {
                return this.m_OnStartDocDelegate();
            }
            else
            {
                // 0 is S_OK, so an event with no listener still reports success to the component.
                return 0;
            }
        }

        /// <summary>
        /// Same forwarding pattern as OnStartDoc, for DispId 2: it runs m_OnStartPageDelegate if
        /// that field is set, and otherwise returns 0.
        /// </summary>
        public int OnStartPage()
        {
            if ((this.m_OnStartPageDelegate != null))
            {
                return this.m_OnStartPageDelegate();
            }
            else
            {
                return 0;
            }
        }

        /// <summary>
        /// Forwards DispId 3 to m_OnEndPageDelegate, or returns 0 when no handler is stored.
        /// </summary>
        public int OnEndPage()
        {
            if ((this.m_OnEndPageDelegate != null))
            {
                return this.m_OnEndPageDelegate();
            }
            else
            {
                return 0;
            }
        }

        /// <summary>
        /// Forwards DispId 4 to m_OnEndDocDelegate, or returns 0 when no handler is stored.
        /// </summary>
        public int OnEndDoc()
        {
            if ((this.m_OnEndDocDelegate != null))
            {
                return this.m_OnEndDocDelegate();
            }
            else
            {
                return 0;
            }
        }

        /// <summary>
        /// Forwards DispId 5. Unlike the other four events, this one has no counterpart among the
        /// PrintEvent values, so WaitForPrintEvent cannot be asked to wait for it.
        /// </summary>
        public int OnError()
        {
            if ((this.m_OnErrorDelegate != null))
            {
                return this.m_OnErrorDelegate();
            }
            else
            {
                return 0;
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly can create sinks. Every handler field starts out
        /// null, so a new sink answers each event with 0 until a delegate is assigned.
        /// </summary>
        internal _IPrinterEvents_SinkHelper()
        {
            // Zero means no connection has been recorded yet.
            this.m_dwCookie = 0;
            @m_OnStartDocDelegate = null;
            @m_OnStartPageDelegate = null;
            @m_OnEndPageDelegate = null;
            @m_OnEndDocDelegate = null;
            @m_OnErrorDelegate = null;
        }
    }

    /// <summary>
    /// Integer values passed through IDevMode.CollisionResolution. The component receives the raw
    /// number, so the explicit values 0 to 3 must stay as they are even if members are renamed or
    /// reordered.
    /// </summary>
    public enum CollisionResolution
    {

        overwrite = 0,

        append = 1,

        mutate = 2,

        warn = 3,
    }

    /// <summary>
    /// Dual interface for device settings, obtained from IPrinter.DevMode. As a ComImport
    /// interface, its member order fixes the vtable slots used for early-bound calls, and the
    /// DispIds fix late-bound calls. Reordering members or changing ids would send calls to the
    /// wrong property.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B708BD04-E18F-4DD9-AF22-693F7D331D67")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IDevMode
    {

        /// <summary>
        /// A property's getter and setter share one DispId, as COM propget/propput pairs do. The
        /// component tells them apart by invoke kind, not by id.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        int PaperForm
        {
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            // In() marshals the value toward the component only. Nothing is copied back into the
            // caller's variable after the call.
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(2)]
        int PaperOrientation
        {
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(3)]
        int PaperWidth
        {
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(4)]
        int PaperLength
        {
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(5)]
        int HorzResolution
        {
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(5)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(6)]
        int VertResolution
        {
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(6)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(7)]
        int Crop
        {
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(7)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Typed as the ImageFormat enum, but the component gets the enum's underlying integer. Any
        /// integer can be cast and assigned, including ones that match no member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        RaldeRex.ImageFormat Format
        {
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(8)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// IndexerName makes the indexer appear as FormatParameter to COM and to other .NET
        /// languages. In C# it is used as devMode["name"], and both the key and the value cross as
        /// BSTRs.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerName("FormatParameter")]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        string this[[System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string pName]
        {
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(9)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(10)]
        int Brightness
        {
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(10)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(11)]
        int Contrast
        {
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(11)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// The only floating-point setting in this interface. It is marshalled as a double, while
        /// the neighbouring properties are ints.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        double Gamma
        {
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(12)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Takes the SaveModel enum, whose two values are 0 and 1 and are passed as integers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        RaldeRex.SaveModel SaveModel
        {
            [System.Runtime.InteropServices.DispIdAttribute(13)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(13)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// Read and written as a BSTR, so a managed string is converted to and from the component's
        /// string form on each access.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        string OutputFileName
        {
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(14)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Uses the enum declared above. The fully qualified type name keeps the property name and
        /// the enum type apart inside the interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        RaldeRex.CollisionResolution CollisionResolution
        {
            [System.Runtime.InteropServices.DispIdAttribute(15)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(15)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }

        /// <summary>
        /// A BSTR property marshalled the same way as OutputFileName, with its own DispId 16.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        string PostPrintApplication
        {
            [System.Runtime.InteropServices.DispIdAttribute(16)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;

            [System.Runtime.InteropServices.DispIdAttribute(16)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Parameterless method at DispId 17. It is declared after all the properties, so its
        /// vtable slot comes after theirs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Set();

        /// <summary>
        /// Parameterless method at DispId 18, in the last slot of the interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reset();
    }

    /// <summary>
    /// Main dual interface of the printer object. It has the same GUID as Printer, so both names
    /// refer to one COM interface, and Printer adds only the event side. Member order and DispIds
    /// bind calls just as they do in IDevMode.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("FFB2EA71-D9D9-4CFC-ADD3-AFDBBCC322A0")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IPrinter
    {

        /// <summary>
        /// Read-only: only a getter is declared, so assigning to it does not compile.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        string Name
        {
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// The getter returns an interface pointer wrapped as an IDevMode. Settings are then
        /// changed through that object's properties, since IPrinter has no setter for DevMode.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        RaldeRex.IDevMode DevMode
        {
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// Write-only: with only a setter declared, C# code cannot read the value back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        string ProtectionKey
        {
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Also write-only, with a setter only, and marshalled as a BSTR like ProtectionKey.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        string ProtectionDevCode
        {
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// The file name crosses as a BSTR. waitForFinish is declared as an int, not a bool, so
        /// callers pass a number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PrintDocument([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string documentFileName, [System.Runtime.InteropServices.InAttribute()] int waitForFinish);

        /// <summary>
        /// DispIds jump from 5 to 7 here; they must match the component's numbering, so they should
        /// not be made consecutive. The @ prefix lets the C# keyword event be used as a parameter
        /// name. The timeout is an unsigned 32-bit value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void WaitForPrintEvent([System.Runtime.InteropServices.InAttribute()] RaldeRex.PrintEvent @event, uint timeOut);
    }

    /// <summary>
    /// IUnknown-based interface, so calls go purely through vtable order and no DispIds are used.
    /// PrinterClass implements it alongside IPrinter, so these methods can be called on the same
    /// object.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("68DA90BC-508D-4C14-AEAE-B0A022DC05FF")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FOleAutomation)]
    public interface IProxy_IPrinterEvents
    {

        /// <summary>
        /// The five Fire_ methods appear in the same order as the five event methods of
        /// _IPrinterEvents. Their position in this list is what decides which vtable slot each call
        /// uses.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Fire_OnStartDoc();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Fire_OnStartPage();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Fire_OnEndPage();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Fire_OnEndDoc();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Fire_OnError();
    }

    /// <summary>
    /// Image formats stored through IDevMode.Format. The numbers are handed to the component
    /// unchanged, so the exact value of each member matters and must not be edited.
    /// </summary>
    public enum ImageFormat
    {

        format_BMP = 1112363040,

        format_GIF = 1195984416,

        format_PNG = 1347307296,

        format_JNG = 1246644000,

        format_JPEG = 1246774599,

        format_PBM = 1346522400,

        format_PGM = 1346850080,

        format_PPM = 1347439904,

        format_JBIG2 = 1245857586,

        format_JPEG2K = 1246769739,

        format_WBMP = 1463962960,

        format_PCX = 1346590752,

        format_DCX = 1145264160,

        format_TGA = 1196704032,

        format_TIFF = 1414088262,

        format_Number = 1414088263,
    }

    /// <summary>
    /// Values passed to WaitForPrintEvent. The numbers 1 to 4 are the same as the DispIds of
    /// OnStartDoc, OnStartPage, OnEndPage and OnEndDoc in _IPrinterEvents, and 0 names no event.
    /// </summary>
    public enum PrintEvent
    {

        event_None = 0,

        event_StartDoc = 1,

        event_StartPage = 2,

        event_EndPage = 3,

        event_EndDoc = 4,
    }

    /// <summary>
    /// CoClassAttribute makes `new Printer()` compile to creating a PrinterClass. The result offers
    /// both the IPrinter members and the event members from _IPrinterEvents_Event through a single
    /// type.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("FFB2EA71-D9D9-4CFC-ADD3-AFDBBCC322A0")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(RaldeRex.PrinterClass))]
    public interface Printer :
        RaldeRex.IPrinter,
        RaldeRex._IPrinterEvents_Event
    {
    }

    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("409D7AC3-242B-44CA-AE2D-E8FD9ACB04E9")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("RaldeRex._IPrinterEvents\0\0")]
    public partial class PrinterClass :
        RaldeRex.IPrinter,
        RaldeRex.Printer,
        RaldeRex._IPrinterEvents_Event,
        RaldeRex.IProxy_IPrinterEvents
    {

        /// <summary>
        /// extern with no body: the runtime forwards the call to the wrapped COM object, and DispId
        /// 1 matches IPrinter.Name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern string Name
        {
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }

        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern RaldeRex.IDevMode DevMode
        {
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }

        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern string ProtectionKey
        {
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern string ProtectionDevCode
        {
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Forwarded to the COM object like IPrinter.PrintDocument, with the same marshalling on
        /// both parameters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void PrintDocument([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string documentFileName, [System.Runtime.InteropServices.InAttribute()] int waitForFinish);

        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void WaitForPrintEvent([System.Runtime.InteropServices.InAttribute()] RaldeRex.PrintEvent @event, uint timeOut);

        /// <summary>
        /// The event accessors are extern as well. Adding or removing a handler goes through the
        /// event interface declared further down rather than through a delegate field on this
        /// class.
        /// </summary>
        public virtual extern event RaldeRex._IPrinterEvents_OnStartDocEventHandler OnStartDoc;

        public virtual extern event RaldeRex._IPrinterEvents_OnStartPageEventHandler OnStartPage;

        public virtual extern event RaldeRex._IPrinterEvents_OnEndPageEventHandler OnEndPage;

        public virtual extern event RaldeRex._IPrinterEvents_OnEndDocEventHandler OnEndDoc;

        public virtual extern event RaldeRex._IPrinterEvents_OnErrorEventHandler OnError;

        /// <summary>
        /// These forward to the IProxy_IPrinterEvents slots of the wrapped object in the same order
        /// as the interface declares them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Fire_OnStartDoc();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Fire_OnStartPage();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Fire_OnEndPage();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Fire_OnEndDoc();

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Fire_OnError();
    }

    /// <summary>
    /// Integer values for IDevMode.SaveModel. The component receives 0 or 1 as a raw number.
    /// </summary>
    public enum SaveModel
    {

        perDocument = 0,

        perPage = 1,
    }

    /// <summary>
    /// Pure dispinterface. The component calls these methods by DispId, so the ids 1 to 5 must stay
    /// as they are, while member order here does not affect dispatch.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("38825C22-EC68-4001-88C2-CCC2CE2F2693")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _IPrinterEvents
    {

        /// <summary>
        /// PreserveSig means the int result is exchanged directly as the HRESULT, and no exception
        /// is raised for failure codes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OnStartDoc();

        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OnStartPage();

        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OnEndPage();

        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OnEndDoc();

        /// <summary>
        /// The fifth event, DispId 5, matching the sink helper's OnError method.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int OnError();
    }

    /// <summary>
    /// ComEventInterfaceAttribute links these .NET events to the _IPrinterEvents source interface
    /// and names the provider type the runtime uses when a handler is added or removed on a COM
    /// object.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(RaldeRex._IPrinterEvents), typeof(RaldeRex._IPrinterEvents_EventProvider))]
    public interface _IPrinterEvents_Event
    {
        /// <summary>
        /// The delegate type of each event matches the field type of the same name in the sink
        /// helper, so a handler added here can be stored there and run from there.
        /// </summary>
        event RaldeRex._IPrinterEvents_OnStartDocEventHandler OnStartDoc;

        event RaldeRex._IPrinterEvents_OnStartPageEventHandler OnStartPage;

        event RaldeRex._IPrinterEvents_OnEndPageEventHandler OnEndPage;

        event RaldeRex._IPrinterEvents_OnEndDocEventHandler OnEndDoc;

        event RaldeRex._IPrinterEvents_OnErrorEventHandler OnError;
    }

    /// <summary>
    /// Each handler takes no arguments and returns an int, which becomes the sink method's HRESULT.
    /// ComVisible(false) keeps the delegate types out of COM exports.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _IPrinterEvents_OnEndDocEventHandler();

    /// <summary>
    /// Handler type for end-of-page notifications; the sink helper keeps one in
    /// m_OnEndPageDelegate.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _IPrinterEvents_OnEndPageEventHandler();

    /// <summary>
    /// Handler type for error notifications; the sink helper keeps one in m_OnErrorDelegate.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _IPrinterEvents_OnErrorEventHandler();

    /// <summary>
    /// Handler type for start-of-document notifications; the sink helper keeps one in
    /// m_OnStartDocDelegate.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _IPrinterEvents_OnStartDocEventHandler();

    /// <summary>
    /// Handler type for start-of-page notifications; the sink helper keeps one in
    /// m_OnStartPageDelegate.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate int _IPrinterEvents_OnStartPageEventHandler();
}
#pragma warning restore CS0108
#pragma warning restore CS1591
