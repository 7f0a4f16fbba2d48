/*
 * Declares the .NET view of a COM chart control: option enums, the runtime-implemented coclass
 * RMChartXClass, the dual interface _RMChartX it implements, the dispatch event interface
 * __RMChartX, and a delegate for the parameterless DblClick event. No method here has a managed
 * body. Every call on RMChartXClass is routed by the runtime through COM to the native control,
 * identified by the DispId that the class and _RMChartX share for each member. The enum values
 * cross the COM boundary as plain integers, so their numbers, not their names, are what the
 * control sees.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
namespace RMChart
{
	/// <summary>
	/// Both values are explicit, so reordering the members does not change what is passed to the
	/// control.
	/// </summary>
	[Guid("CE86B5CD-4E09-4D30-A1B7-3839C8CBB514")]
	public enum RMC_CreateMode
	{
		CreateIt = 0,
		ResetIt = 1
	}
	/// <summary>
	/// ComSourceInterfaces takes a null-separated list of event interface names ending in a double
	/// null, so the trailing "\x0\x0" must stay. ClassInterfaceType.None means no class interface is
	/// generated and callers reach members only through the interfaces listed here.
	/// </summary>
	[ComImport, TypeLibType(TypeLibTypeFlags.FControl), Guid("8E2EA06D-6ACA-4E52-9D5D-3CE2A89A15BE"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("RMChart.__RMChartX\x0\x0")]
	public class RMChartXClass : _RMChartX, RMChartX, __RMChartX_Event
	{
		/// <summary>
		/// InternalCall with MethodCodeType.Runtime leaves the body to the interop runtime. tINFO
		/// is marshaled in and out, so the caller's struct comes back holding whatever the control
		/// wrote into it.
		/// </summary>
		[DispId(1610809451)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern int RMCGetInfoXY([In] int nX, [In] int nY, [Out][In] ref tRMC_INFO tINFO);
		/// <summary>
		/// SpecialName marks this as the getter of an indexed property. The return value is
		/// marshaled as a COM interface pointer and surfaces as clRegion.
		/// </summary>
		[DispId(1745027157)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName]
		public virtual extern clRegion get_Region([In] int nIndex);
		[DispId(1610809452)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void Reset();
		/// <summary>
		/// Each DispId here must equal the one on the matching _RMChartX member, or dispatch calls
		/// reach the wrong method.
		/// </summary>
		[DispId(1610809453)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern RMCError Draw([In] bool nCreateControl = true);
		/// <summary>
		/// UnmanagedType.Struct on an object return marshals a VARIANT, so the result's runtime
		/// type depends on what the control returns.
		/// </summary>
		[DispId(1610809454)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object Draw2Clipboard([In] RMCFileType nFileType = RMCFileType.RMC_BMP);
		/// <summary>
		/// Optional with DefaultParameterValue(0) lets callers omit the width and height, in which
		/// case 0 is sent for each. The file name goes across as a BSTR.
		/// </summary>
		[DispId(1610809455)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern RMCError Draw2File([In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In][Optional][DefaultParameterValue(0)] int nWidth, [In][Optional][DefaultParameterValue(0)] int nHeight);
		/// <summary>
		/// Every argument may be omitted. Then the five integers are sent as 0 and the file type as
		/// RMC_BMP.
		/// </summary>
		[DispId(1610809456)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern RMCError Draw2Printer([In][Optional][DefaultParameterValue(0)] int nPrinterDC, [In][Optional][DefaultParameterValue(0)] int nLeft, [In][Optional][DefaultParameterValue(0)] int nTop, [In][Optional][DefaultParameterValue(0)] int nWidth, [In][Optional][DefaultParameterValue(0)] int nHeight, [In] RMCFileType nFileType = RMCFileType.RMC_BMP);
		[DispId(1610809457)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void AddRegion();
		/// <summary>
		/// aData travels as a by-reference array in both directions, so the control can replace it.
		/// The bounds are also by reference and default to 0.0 and 100.0, with a count of 5.
		/// </summary>
		[DispId(1610809458)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void GetRandomData([In][Out] ref Array aData, [In][Optional][DefaultParameterValue(5)] int nCount, [In][Out][Optional][DefaultParameterValue(0.0)] ref double nMinValue, [In][Out][Optional][DefaultParameterValue(100.0)] ref double nMaxValue);
		/// <summary>
		/// All four text arguments are marshaled as BSTRs, and the array is returned through the
		/// same reference that was passed in.
		/// </summary>
		[DispId(1610809459)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern RMCError ReadDataFromFile([In][Out] ref Array aData, [In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In][MarshalAs(UnmanagedType.BStr)] string sLines, [In][MarshalAs(UnmanagedType.BStr)] string sFields, [In][MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter);
		[DispId(1610809460)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern RMCError ReadStringFromFile([In][Out] ref Array aText, [In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In][MarshalAs(UnmanagedType.BStr)] string sLines, [In][MarshalAs(UnmanagedType.BStr)] string sFields, [In][MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter);
		/// <summary>
		/// Omitted arguments become 0, 0, RMC_Colors.Default, RMC_CTRLSTYLEFLAT, an empty string
		/// and "Tahoma". C# substitutes these values at the call site.
		/// </summary>
		[DispId(1610809461)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void SetProperties([In] int nWidth = 0, [In] int nHeight = 0, [In] RMC_Colors nBackColor = RMC_Colors.Default, [In] CtrlStyle nStyle = CtrlStyle.RMC_CTRLSTYLEFLAT, [In][MarshalAs(UnmanagedType.BStr)] string sBgImage = "", [In][MarshalAs(UnmanagedType.BStr)] string sFont = "Tahoma");
		/// <summary>
		/// sTarget is an in/out BSTR, so the string the caller passes may be replaced by the
		/// control.
		/// </summary>
		[DispId(1610809466)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern int WriteRMCFile([Out][In][MarshalAs(UnmanagedType.BStr)] ref string sTarget);
	}
	[Guid("31ABEAD6-B721-4422-8799-1E87892DB291")]
	public enum ReturnType
	{
		RetDouble = 0,
		RetLong = 1,
		RetString = 2
	}
	/// <summary>
	/// Only the first member is numbered explicitly, so the rest count up from it. RMC_LSTYLE_STAIR
	/// is 3 and RMC_LSTYLE_STAIR_AREA is 6, and inserting a member shifts every later value.
	/// </summary>
	[Guid("C4EBBC2E-8145-439A-9E83-0AA8FB070F85")]
	public enum SeriesLineStyles
	{
		RMC_LSTYLE_LINE = 1,
		RMC_LSTYLE_SPLINE,
		RMC_LSTYLE_STAIR,
		RMC_LSTYLE_LINE_AREA,
		RMC_LSTYLE_SPLINE_AREA,
		RMC_LSTYLE_STAIR_AREA
	}
	/// <summary>
	/// Implicit members count on from the last explicit one, not from their position. ROUND=1 makes
	/// DIAMOND 2 through CROSS 10, and ROUND_SMALL=11 makes DIAMOND_SMALL 12 through CROSS_SMALL
	/// 20, while the two bullets sit at 21 and 22.
	/// </summary>
	[Guid("07BDF409-494E-4E24-BFD9-0D7F855CCC19")]
	public enum SeriesSymbolStyles
	{
		RMC_SYMBOL_NONE = 0,
		RMC_SYMBOL_BULLET = 21,
		RMC_SYMBOL_ROUND = 1,
		RMC_SYMBOL_DIAMOND,
		RMC_SYMBOL_SQUARE,
		RMC_SYMBOL_STAR,
		RMC_SYMBOL_ARROW_DOWN,
		RMC_SYMBOL_ARROW_UP,
		RMC_SYMBOL_POINT,
		RMC_SYMBOL_CIRCLE,
		RMC_SYMBOL_RECTANGLE,
		RMC_SYMBOL_CROSS,
		RMC_SYMBOL_BULLET_SMALL = 22,
		RMC_SYMBOL_ROUND_SMALL = 11,
		RMC_SYMBOL_DIAMOND_SMALL,
		RMC_SYMBOL_SQUARE_SMALL,
		RMC_SYMBOL_STAR_SMALL,
		RMC_SYMBOL_ARROW_DOWN_SMALL,
		RMC_SYMBOL_ARROW_UP_SMALL,
		RMC_SYMBOL_POINT_SMALL,
		RMC_SYMBOL_CIRCLE_SMALL,
		RMC_SYMBOL_RECTANGLE_SMALL,
		RMC_SYMBOL_CROSS_SMALL
	}
	[Guid("36AB6C9F-EE4B-4217-8F7C-F5E4844F2EBE")]
	public enum TextAlignment
	{
		RMC_TEXTCENTER = 0,
		RMC_TEXTLEFT = 1,
		RMC_TEXTRIGHT = 2,
		RMC_TEXTDOWNWARD = 3,
		RMC_TEXTUPWARD = 4
	}
	/// <summary>
	/// Each _NOZERO member is its base member plus 10: DEFAULT 1 to 11, PERCENT 5 to 15, ABSOLUTE 6
	/// to 16 and TWIN 7 to 17.
	/// </summary>
	[Guid("A3138EC9-840F-40E6-A387-5BF6E03ECA4A")]
	public enum ValueLabels
	{
		RMC_VLABEL_NONE = 0,
		RMC_VLABEL_DEFAULT = 1,
		RMC_VLABEL_PERCENT = 5,
		RMC_VLABEL_ABSOLUTE = 6,
		RMC_VLABEL_TWIN = 7,
		RMC_VLABEL_LEGENDONLY = 8,
		RMC_VLABEL_DEFAULT_NOZERO = 11,
		RMC_VLABEL_PERCENT_NOZERO = 15,
		RMC_VLABEL_ABSOLUTE_NOZERO = 16,
		RMC_VLABEL_TWIN_NOZERO = 17
	}
	/// <summary>
	/// The axis alignments use 11 and 12 here and 9 and 10 for the Y axis, so the four values never
	/// overlap.
	/// </summary>
	[Guid("3BB7B4E9-3AC1-441A-B5BF-43C6D6A17908")]
	public enum XAxisAlignment
	{
		RMC_XAXISBOTTOM = 12,
		RMC_XAXISTOP = 11
	}
	/// <summary>
	/// The values run from 66 to 73 and are not in order. 72 is not used by any member.
	/// </summary>
	[Guid("FE0B6F37-B37B-4CF9-AD6D-B43B576C6EE8")]
	public enum XYSeriesStyle
	{
		RMC_XY_LINE = 70,
		RMC_XY_LINE_DOT = 69,
		RMC_XY_LINE_DASH = 68,
		RMC_XY_LINE_DASHDOT = 67,
		RMC_XY_LINE_DASHDOTDOT = 66,
		RMC_XY_SYMBOL = 71,
		RMC_XY_CABLE = 73
	}
	[Guid("658AB2E1-C79B-4A40-BB3A-9B843AF5AACF")]
	public enum YAxisAlignment
	{
		RMC_YAXISLEFT = 9,
		RMC_YAXISRIGHT = 10
	}
	/// <summary>
	/// FDual exposes the interface both through IDispatch and through a vtable. For a ComImport
	/// interface, the declaration order of the members fixes the vtable slots, so members must not
	/// be reordered or inserted. FHidden keeps it out of type browsers.
	/// </summary>
	[ComImport, Guid("7F1FD90B-F2B4-431E-B921-96759DB0C870"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	public interface _RMChartX
	{
		[DispId(1610809451)]
		int RMCGetInfoXY([In] int nX, [In] int nY, [Out][In] ref tRMC_INFO tINFO);
		[DispId(1745027157)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[SpecialName]
		clRegion get_Region([In] int nIndex);
		[DispId(1610809452)]
		void Reset();
		[DispId(1610809453)]
		RMCError Draw([In] bool nCreateControl = true);
		[DispId(1610809454)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object Draw2Clipboard([In] RMCFileType nFileType = RMCFileType.RMC_BMP);
		[DispId(1610809455)]
		RMCError Draw2File([In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In][Optional][DefaultParameterValue(0)] int nWidth, [In][Optional][DefaultParameterValue(0)] int nHeight);
		[DispId(1610809456)]
		RMCError Draw2Printer([In][Optional][DefaultParameterValue(0)] int nPrinterDC, [In][Optional][DefaultParameterValue(0)] int nLeft, [In][Optional][DefaultParameterValue(0)] int nTop, [In][Optional][DefaultParameterValue(0)] int nWidth, [In][Optional][DefaultParameterValue(0)] int nHeight, [In] RMCFileType nFileType = RMCFileType.RMC_BMP);
		[DispId(1610809457)]
		void AddRegion();
		[DispId(1610809458)]
		void GetRandomData([In][Out] ref Array aData, [In][Optional][DefaultParameterValue(5)] int nCount, [In][Out][Optional][DefaultParameterValue(0.0)] ref double nMinValue, [In][Out][Optional][DefaultParameterValue(100.0)] ref double nMaxValue);
		[DispId(1610809459)]
		RMCError ReadDataFromFile([In][Out] ref Array aData, [In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In][MarshalAs(UnmanagedType.BStr)] string sLines, [In][MarshalAs(UnmanagedType.BStr)] string sFields, [In][MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter);
		[DispId(1610809460)]
		RMCError ReadStringFromFile([In][Out] ref Array aText, [In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In][MarshalAs(UnmanagedType.BStr)] string sLines, [In][MarshalAs(UnmanagedType.BStr)] string sFields, [In][MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter);
		[DispId(1610809461)]
		void SetProperties([In] int nWidth = 0, [In] int nHeight = 0, [In] RMC_Colors nBackColor = RMC_Colors.Default, [In] CtrlStyle nStyle = CtrlStyle.RMC_CTRLSTYLEFLAT, [In][MarshalAs(UnmanagedType.BStr)] string sBgImage = "", [In][MarshalAs(UnmanagedType.BStr)] string sFont = "Tahoma");
		[DispId(1610809466)]
		int WriteRMCFile([Out][In][MarshalAs(UnmanagedType.BStr)] ref string sTarget);
	}
	/// <summary>
	/// InterfaceIsIDispatch makes this a dispatch-only event source. The control fires events by DispId,
	/// so ids 1 to 7 and the parameter order must stay as they are.
	/// </summary>
	[ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("DFAA2963-00DA-4825-B591-D1AC1F1BB84B"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface __RMChartX
	{
		/// <summary>
		/// PreserveSig stops the runtime from rewriting the signature around an HRESULT. Every
		/// argument is passed by reference, so a sink can read the values and also assign new ones.
		/// </summary>
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void MouseDown([In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float x, [In][Out] ref float y, [In][Out] ref tRMC_INFO tINFO);
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void MouseUp([In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float x, [In][Out] ref float y, [In][Out] ref tRMC_INFO tINFO);
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void MouseMove([In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float x, [In][Out] ref float y, [In][Out] ref tRMC_INFO tINFO);
		/// <summary>
		/// Of the seven events, this is the only one with no arguments, which is why it has its own
		/// delegate below.
		/// </summary>
		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DblClick();
		/// <summary>
		/// The three ...A events carry the same button, shift and coordinates as their
		/// counterparts. They pass a clInfo interface, marshaled as an interface pointer, instead
		/// of the tRMC_INFO struct.
		/// </summary>
		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void MouseDownA([In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float x, [In][Out] ref float y, [MarshalAs(UnmanagedType.Interface)][In][Out] ref clInfo oInfo);
		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void MouseUpA([In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float x, [In][Out] ref float y, [MarshalAs(UnmanagedType.Interface)][In][Out] ref clInfo oInfo);
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void MouseMoveA([In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float x, [In][Out] ref float y, [MarshalAs(UnmanagedType.Interface)][In][Out] ref clInfo oInfo);
	}
	/// <summary>
	/// ComVisible(false) keeps the delegate out of COM exports. Its empty parameter list matches
	/// DblClick, the event it is meant to carry.
	/// </summary>
	[ComVisible(false)]
	public delegate void __RMChartX_DblClickEventHandler();
}
