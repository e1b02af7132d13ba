/*
 * Declares managed shells over COM classes, each identified by its Guid and holding no managed
 * logic, so every extern member and event accessor is carried out by the component behind it.
 * Strings cross as BSTRs, object parameters as VARIANTs, and each member's DispId picks the
 * dispatch slot the call reaches. Several members return other objects only as untyped IDispatch
 * references, such as a window's display area, the items from the collections' Add and item
 * accessors, and the session's Selection, Window, Triggers, HotSpots and CommandBars properties,
 * so a caller reaches related objects by casting those results. Two classes raise events through
 * connection points named in ComSourceInterfaces, and two collections support foreach through
 * IEnumerable.
 */
namespace WSESSIONLib
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;

    /// <summary>
    /// FCanCreate makes the class creatable, and ClassInterfaceType.None means no class interface
    /// is generated, so its members are reached through IAutoWindow, AutoWindow or this class's own
    /// declarations. Text reads take VARIANT coordinates, while caret moves and display areas take
    /// plain ints.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("2336DDC4-8DCF-11D1-8E7B-00A024E1383C")]
    public class AutoWindowClass : IAutoWindow, AutoWindow
    {
        /// <summary>
        /// Text is marshaled as a BSTR, and a null string crosses as a null BSTR under standard
        /// interop rules.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern void DisplayText([MarshalAs(UnmanagedType.BStr)] string Text);
        /// <summary>
        /// C# cannot declare a named property with arguments, so the parameterized Word property
        /// appears as this SpecialName get_ method, and C# callers invoke get_Word directly. None
        /// of the five VARIANT arguments carries Optional, so every one must be passed explicitly.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x12)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Word([MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct)] object Top, [MarshalAs(UnmanagedType.Struct)] object Options, [MarshalAs(UnmanagedType.Struct)] object Delimiter, [MarshalAs(UnmanagedType.Struct)] object Page);
        /// <summary>
        /// Returns a VARIANT, so the result arrives as whatever boxed type the component puts in
        /// it, and the caller must test it before casting. Type is a plain int, while the region
        /// bounds, Layout and page range are all VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x13)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Attributes(int Type, [MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct)] object Top, [MarshalAs(UnmanagedType.Struct)] object Right, [MarshalAs(UnmanagedType.Struct)] object Bottom, [MarshalAs(UnmanagedType.Struct)] object Layout, [MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct)] object EndPage);
        /// <summary>
        /// get_Text and get__Text take the same eight VARIANT arguments in the same order and both
        /// return a BSTR. They differ only in dispatch ID, 20 here against 0 below.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(20)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Text([MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct)] object Top, [MarshalAs(UnmanagedType.Struct)] object Right, [MarshalAs(UnmanagedType.Struct)] object Bottom, [MarshalAs(UnmanagedType.Struct)] object Layout, [MarshalAs(UnmanagedType.Struct)] object Format, [MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct)] object EndPage);
        /// <summary>
        /// DispId 0 is DISPID_VALUE, the default member, so a late-bound client that reads the
        /// object itself without naming a member reaches this accessor rather than get_Text.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get__Text([MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct)] object Top, [MarshalAs(UnmanagedType.Struct)] object Right, [MarshalAs(UnmanagedType.Struct)] object Bottom, [MarshalAs(UnmanagedType.Struct)] object Layout, [MarshalAs(UnmanagedType.Struct)] object Format, [MarshalAs(UnmanagedType.Struct)] object StartPage, [MarshalAs(UnmanagedType.Struct)] object EndPage);
        /// <summary>
        /// Reads one position, given by Left, Top and Page as VARIANTs, and returns a 32-bit int,
        /// whereas get_Attributes covers a region and returns a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x15)]
        public virtual extern int get_Attribute(int Type, [MarshalAs(UnmanagedType.Struct)] object Left, [MarshalAs(UnmanagedType.Struct)] object Top, [MarshalAs(UnmanagedType.Struct)] object Page);
        /// <summary>
        /// Both arguments are plain ints, so no VARIANT conversion happens on this call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void DisplayAttribute(int Type, int Attribute);
        /// <summary>
        /// The only argument is a 16-bit short, so an int value must be cast down and has to fit in
        /// -32768 to 32767.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x16)]
        public virtual extern int get_MousePosition(short Parameter);
        /// <summary>
        /// Column comes first and Row second, and since both are int, swapped arguments still
        /// compile.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern void MoveCaret(int Column, int Row);
        /// <summary>
        /// The result is marshaled as an IDispatch pointer and typed as object, so a caller must
        /// cast it to the interface it needs. The edges are plain ints in Left, Top, Right, Bottom
        /// order.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(15)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object DisplayArea(int Left, int Top, int Right, int Bottom);
        /// <summary>
        /// Name has no Optional and must always be given, while Param1 and Param2 carry Optional
        /// and C# callers may leave them out. The result comes back as bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0x10)]
        public virtual extern bool DisplayCommand([MarshalAs(UnmanagedType.Struct)] object Name, [MarshalAs(UnmanagedType.Struct), Optional] object Param1, [MarshalAs(UnmanagedType.Struct), Optional] object Param2);
    }

    /// <summary>
    /// ComSourceInterfaces names ICaptureEvents, with the null pair ending the list, and
    /// implementing ICaptureEvents_Event is what lets managed code subscribe to the Full event
    /// below with +=.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("87012475-ED86-11D2-8947-00104BB0B2A0"), ComSourceInterfaces("WSESSIONLib.ICaptureEvents\0\0"), ComImport]
    public class CaptureClass : ICapture, Capture, ICaptureEvents_Event
    {
        /// <summary>
        /// Start reports its outcome as bool, while Stop, Pause and Continue return nothing, so
        /// only Start gives the caller a result to check. Nothing in this class enforces an order
        /// among these calls.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern bool Start();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void Stop();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern void Pause();
        /// <summary>
        /// Only the lowercase continue is a C# keyword, so this capitalized name needs no escaping.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern void Continue();
        /// <summary>
        /// Text crosses as a BSTR, and the bool result is the component's answer to the append,
        /// whereas Clear below takes nothing and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern bool AppendText([MarshalAs(UnmanagedType.BStr)] string Text);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void Clear();
        /// <summary>
        /// The event's add and remove accessors are extern too, so subscribing connects the handler
        /// through the ICaptureEvents connection point named on the class. Handlers must match
        /// ICaptureEvents_FullEventHandler.
        /// </summary>
        public virtual extern event ICaptureEvents_FullEventHandler Full;
    }

    /// <summary>
    /// Unlike the members of the classes above, its parameters carry explicit In attributes, which
    /// mark them as passed only into the component.
    /// </summary>
    [ComImport()]
    [Guid("C97F14D4-F23D-11D2-894C-00104BB0B2A0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class DisplayAreaClass : IDisplayArea, DisplayArea
    {
        /// <summary>
        /// Style is a 16-bit short, so an int value must be cast down before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern void Box([In] short Style);
        /// <summary>
        /// Character is marshaled as a BSTR string, not as a single char value.
        /// </summary>
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void CharacterFill([In, MarshalAs(UnmanagedType.BStr)] string Character);
        /// <summary>
        /// Type and Attribute are both shorts here, while AutoWindowClass.DisplayAttribute takes
        /// the same pair as ints, so values passed between the two must fit in 16 bits.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AttributeFill([In] short Type, [In] short Attribute);
        /// <summary>
        /// Takes plain ints x and y, with no VARIANT conversion.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void Inflate([In] int x, [In] int y);
    }

    /// <summary>
    /// FControl marks an ActiveX control alongside FCanCreate, and ComSourceInterfaces names
    /// _DDockBarEvents, the source of the HeightChanged event below.
    /// </summary>
    [ComSourceInterfaces("WSESSIONLib._DDockBarEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("8FFB8CE9-6C86-11D1-AB39-00A024709830")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComImport()]
    public class DockBarClass : _DDockBar, DockBar, _DDockBarEvents_Event
    {
        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX, so hosts that invoke the stock About entry
        /// by that ID reach this method.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
        /// <summary>
        /// Subscribing hooks into the _DDockBarEvents connection point, and handlers must match
        /// _DDockBarEvents_HeightChangedEventHandler.
        /// </summary>
        public virtual extern event _DDockBarEvents_HeightChangedEventHandler HeightChanged;
    }

    /// <summary>
    /// Implementing IEnumerable lets C# foreach walk the collection through the GetEnumerator
    /// declared at the end of the class.
    /// </summary>
    [ComImport()]
    [Guid("BD601D06-9304-11D1-8E7B-00A024E1383C")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class HotSpotsClass : IHotSpots, HotSpots, IEnumerable
    {
        /// <summary>
        /// Returns the new item as an IDispatch typed object. The four edges are required ints,
        /// while Style, ForeColor and BackColor are optional VARIANTs that C# callers may omit.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([In] int Left, [In] int Top, [In] int Right, [In] int Bottom, [MarshalAs(UnmanagedType.Struct), Optional] [In] object Style, [Optional, MarshalAs(UnmanagedType.Struct)] [In] object ForeColor, [MarshalAs(UnmanagedType.Struct), Optional] [In] object BackColor);
        /// <summary>
        /// Remove takes a 16-bit index while get__Item takes a VARIANT index, so an index used for
        /// reading may need a cast to short here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void Remove([In] short Index);
        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveAll();
        /// <summary>
        /// DispId 0 makes this the default member, so a late-bound client that indexes the
        /// collection directly lands here. C# callers call get__Item explicitly because it is a
        /// parameterized property.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object get__Item([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM, and the custom marshaler wraps the component's IEnumVARIANT
        /// as a managed IEnumerator, which foreach over this class relies on. Here the marshaler is
        /// named with typeof, while TriggersClass names it by an assembly-qualified string.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        public virtual extern IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Creatable coclass. Constructing it with new creates the COM object by this CLSID,
    /// and every extern member is implemented by that object rather than in managed code.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("E482F019-8743-11D1-8E7B-00A024E1383C")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class SelectionClass : ISelection, Selection
    {
        
        /// <summary>
        /// The int result uses UnmanagedType.Error, which types it as an HRESULT-style status code,
        /// and every Selection method below except Information returns its outcome the same way.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Error)]
        public virtual extern int Clear();

        /// <summary>
        /// Page carries Optional on a non-object int, so when a C# caller leaves it out the
        /// compiler passes default(int), which is 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Error)]
        public virtual extern int SetStart(int Column, int Row, [System.Runtime.InteropServices.Optional()] int Page);

        /// <summary>
        /// Has the same shape as SetStart, including the optional Page that becomes 0 when omitted.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Error)]
        public virtual extern int SetEnd(int Column, int Row, [System.Runtime.InteropServices.Optional()] int Page);

        /// <summary>
        /// All seven arguments are required and none is marked Optional. Type is a 16-bit short
        /// placed between the corner coordinates and the page range.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Error)]
        public virtual extern int Select(int StartColumn, int StartRow, int EndColumn, int EndRow, short Type, int StartPage, int EndPage);

        /// <summary>
        /// Returns a VARIANT as object, so the caller checks the boxed type before casting. It is
        /// the only Selection method here whose result is not Error-marshaled.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public virtual extern object Information(int Type);

        /// <summary>
        /// Format is a 16-bit short, whereas SessionClass.Copy takes no arguments and returns
        /// nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Error)]
        public virtual extern int Copy(short Format);

        /// <summary>
        /// Takes no arguments and returns an Error-marshaled int like the methods above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Error)]
        public virtual extern int SelectAll();

        /// <summary>
        /// Has the same no-argument shape as SelectAll. Dispatch IDs run 3 to 8 and then 10 to 11
        /// in this class, so 9 is not used.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Error)]
        public virtual extern int SelectWindow();
    }
    
    /// <summary>
    /// The flags mark a creatable ActiveX control. ComSourceInterfaces lists the event interface
    /// names separated by nulls, and the double null ends the list. Renaming or moving
    /// _DSessionEvents breaks the event hookup at run time, not at compile time.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("WSESSIONLib._DSessionEvents\0\0")]
    [System.Runtime.InteropServices.GuidAttribute("7C2B3FBE-1239-11D1-8E7A-00A024E1383C")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class SessionClass : _DSession, Session, _DSessionEvents_Event
    {
        
        /// <summary>
        /// Selection and Window are typed object, not as any class declared here, so the value must
        /// be cast after reading.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual extern object Selection { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern object Window { get; set; }

        /// <summary>
        /// WLeft, WTop, WWidth and WHeight are ints at dispatch IDs 1 to 4, and WState at 5 is a
        /// short, and all five declare both get and set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern int WLeft { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern int WTop { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern int WWidth { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern int WHeight { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern short WState { get; set; }

        /// <summary>
        /// Id is an int and Name a string, and string properties without MarshalAs cross COM as
        /// BSTRs by default.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual extern int Id { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual extern string Name { get; set; }

        /// <summary>
        /// Busy is a 16-bit short rather than a bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual extern short Busy { get; set; }

        /// <summary>
        /// AppName, AppTitle and FullName are string properties at dispatch IDs 6, 7 and 8, sitting
        /// between the window geometry IDs and Selection at 9.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern string AppName { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern string AppTitle { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern string FullName { get; set; }

        /// <summary>
        /// DispId -515 is the standard DISPID_HWND, and the handle is typed as int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-515)]
        public virtual extern int hWnd { get; set; }

        /// <summary>
        /// Triggers, HotSpots and CommandBars all come back as object, so each must be cast to the
        /// interface needed before use, for example before a foreach.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual extern object Triggers { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(15)]
        public virtual extern object HotSpots { get; set; }

        /// <summary>
        /// Version and SettingsDialog are strings, and every property in this class declares a
        /// setter whether or not the component accepts writes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        public virtual extern string Version { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(17)]
        public virtual extern string SettingsDialog { get; set; }

        [System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual extern object CommandBars { get; set; }

        /// <summary>
        /// Copy, CopySpecial and Paste take nothing and return nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual extern void Copy();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual extern void CopySpecial();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        public virtual extern void Paste();

        /// <summary>
        /// Filename is a BSTR, and the int result is Error-marshaled, a status code the caller
        /// should inspect. Save at 24 has the same shape.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Error)]
        public virtual extern int Open([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename);

        /// <summary>
        /// Takes no file name, unlike Open just above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        public virtual extern void SetupOpen();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Error)]
        public virtual extern int Save([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename);

        /// <summary>
        /// Takes no file name, unlike Save just above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        public virtual extern void SetupSave();

        /// <summary>
        /// ScrollLine, ScrollPage and ScrollAll each take a 16-bit Direction.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        public virtual extern void ScrollLine(short Direction);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        public virtual extern void ScrollPage(short Direction);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        public virtual extern void ScrollAll(short Direction);

        /// <summary>
        /// BarUnknown is marshaled as a bare IUnknown pointer, so any COM object reference can be
        /// passed, and the int result is Error-marshaled.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Error)]
        public virtual extern int SetStatusBar([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object BarUnknown);

        /// <summary>
        /// Script is a BSTR, and the result is an Error-marshaled int, while RunScriptCommand and
        /// RunScriptFile below return bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Error)]
        public virtual extern int OpenScript([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Script);

        /// <summary>
        /// Takes no arguments and returns a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetSessionScript();

        /// <summary>
        /// flags is passed by reference, so the component can read it and overwrite it. The caller
        /// must pass an assigned int variable and read it back after the call as well as checking
        /// the bool result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        public virtual extern bool CanExit(ref int flags);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        public virtual extern bool RunScriptCommand([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Command);

        /// <summary>
        /// dockId is an int and where a 16-bit short, and the bool result reports the outcome.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        public virtual extern bool AttachDockBar(int dockId, short where);

        /// <summary>
        /// File is a required BSTR, and Argument is an optional VARIANT that a C# caller may leave
        /// out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        public virtual extern bool RunScriptFile([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string File, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Argument);

        /// <summary>
        /// Takes a bool and returns a bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        public virtual extern bool SnapToSize(bool Snap);

        /// <summary>
        /// Id is a VARIANT, and the result is an IDispatch typed as object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        public virtual extern object Extension([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Id);

        /// <summary>
        /// CanRestore and Exit take no arguments and return bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        public virtual extern bool CanRestore();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        public virtual extern bool Exit();

        /// <summary>
        /// ShowDialog and InvokeDialog at 46 both take a VARIANT Dialog and return an int, but
        /// neither result carries Error marshaling, unlike Open and Save.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        public virtual extern int ShowDialog([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Dialog);

        /// <summary>
        /// Data is a required BSTR, and Options is an optional VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        public virtual extern int Send([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Data, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Options);

        /// <summary>
        /// None of the six VARIANT arguments carries Optional, so a C# caller must pass all six.
        /// The result is an IDispatch typed as object, so it must be cast.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        public virtual extern object Capture([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Target, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Format, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Options, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Length, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Filename, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Widths);

        /// <summary>
        /// Takes a name and value pair as BSTRs, and UpdateSettings at 44 takes nothing and returns
        /// bool.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        public virtual extern void StoreSetting([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        public virtual extern bool UpdateSettings();

        /// <summary>
        /// Text is a required BSTR, Type is an optional VARIANT, and the result comes back as an
        /// IDispatch typed as object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        public virtual extern object DataWatch([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Type);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        public virtual extern int InvokeDialog([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Dialog);

        /// <summary>
        /// get_Setting and set_Setting share DispId 47 because they are the get and put halves of
        /// one parameterized Setting property, told apart by the IDispatch invoke flags rather than
        /// by ID. Name is the key in both.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern string get_Setting([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);

        /// <summary>
        /// Name selects the entry, and Value carries the new value, both as BSTRs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern void set_Setting([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);

        /// <summary>
        /// Follows the same pattern as Setting, sharing DispId 48 with set_Variable below.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern string get_Variable([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);

        /// <summary>
        /// The put half of the Variable property. Value is the new value and is marshaled as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern void set_Variable([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);

        /// <summary>
        /// Uses the same DISPID_ABOUTBOX as DockBarClass.AboutBox.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
    }
    
    /// <summary>
    /// A collection like HotSpotsClass that foreach can walk through IEnumerable, but it declares
    /// no Remove or RemoveAll.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("CEB551FA-6830-11D2-A556-00600870FC28")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class TriggersClass : ITriggers, Triggers, System.Collections.IEnumerable
    {
        
        /// <summary>
        /// DispId 0 makes this the default member, and because it is a parameterized property C#
        /// calls get__Item directly. Index is a VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern object get__Item([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);

        /// <summary>
        /// Pattern is the only required argument, passed as a BSTR, and Type and the four edges are
        /// optional VARIANTs, unlike HotSpotsClass.Add, where the edges are required ints.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        public virtual extern object Add([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Pattern, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Type, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Left, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Right, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct), System.Runtime.InteropServices.Optional()] object Bottom);

        /// <summary>
        /// Implements IEnumerable.GetEnumerator by marshaling the component's IEnumVARIANT.
        /// FRestricted hides the member from type browsers, but it is still callable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
