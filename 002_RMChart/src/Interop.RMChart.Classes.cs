/*
 * Declares managed bindings for a COM charting component: two axis interfaces, and coclass
 * wrappers for bar, caption, data axis, grid, gridless, high-low-volume, label axis, legend and
 * line chart objects. Every member is an extern stub with no managed body, and the runtime
 * forwards each call to the underlying COM object. Settings go in through SetProperties calls.
 * Values go in either one at a time by index through SetDataValue, or in bulk from a delimited
 * file through SetDataFile or SetLabelFile. Strings are marshaled as BSTRs.
 */
namespace RMChart
{
	using global::System;
	using global::System.Runtime.CompilerServices;
	using global::System.Runtime.InteropServices;

	/// <summary>
	/// Dual, dispatchable and hidden interface. In a ComImport interface the declaration order
	/// fixes each method's vtable slot, so inserting or reordering members here changes which
	/// native slot a call reaches.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComConversionLoss]
	[Guid("8AC92DCE-A2D7-494D-AE20-405A74377883")]
	public interface _clXAxis
	{
		/// <summary>
		/// Its DispId must match the number the COM object assigns, or late-bound calls reach the
		/// wrong member. The defaults are copied into each caller at compile time, so editing them
		/// only affects callers that are recompiled.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		void SetProperties(
			[In] XAxisAlignment nAlignment = XAxisAlignment.RMC_XAXISBOTTOM,
			[In] double nMinValue = 0d,
			[In] double nMaxValue = 0d,
			[In] int nTickCount = 0,
			[In] int nFontSize = 8,
			[In] RMC_Colors nTextColor = RMC_Colors.Default,
			[In] RMC_Colors nLineColor = RMC_Colors.Default,
			[In] AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID,
			[In] int nDecimalDigits = 0,
			[In] [MarshalAs(UnmanagedType.BStr)] string sAxisUnit = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sAxisText = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sAxisLabels = "",
			[In] TextAlignment nLabelTextAlignment = TextAlignment.RMC_TEXTCENTER);
	}

	/// <summary>
	/// Has the same shape as the X axis interface; only the alignment enum and the GUID differ.
	/// </summary>
	[ComImport]
	[Guid("60D946BA-D21A-4817-8227-1B429342063D")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
	[ComConversionLoss]
	public interface _clYAxis
	{
		/// <summary>
		/// This reuses the X axis DispId, which is fine because dispatch IDs only need to be unique
		/// within one interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		void SetProperties(
			[In] YAxisAlignment nAlignment = YAxisAlignment.RMC_YAXISLEFT,
			[In] double nMinValue = 0d,
			[In] double nMaxValue = 0d,
			[In] int nTickCount = 0,
			[In] int nFontSize = 8,
			[In] RMC_Colors nTextColor = RMC_Colors.Default,
			[In] RMC_Colors nLineColor = RMC_Colors.Default,
			[In] AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID,
			[In] int nDecimalDigits = 0,
			[In] [MarshalAs(UnmanagedType.BStr)] string sAxisUnit = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sAxisText = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sAxisLabels = "",
			[In] TextAlignment nLabelTextAlignment = TextAlignment.RMC_TEXTCENTER);
	}

	/// <summary>
	/// With ClassInterfaceType.None, no class interface is generated. Callers reach these members
	/// through the two implemented interfaces, whose slot layout must agree with the native object.
	/// </summary>
	[ComImport]
	[Guid("150D80A1-5139-4952-877C-FAE90E3E0338")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComConversionLoss]
	public class clBarChartClass : _clBarChart, clBarChart
	{
		/// <summary>
		/// Every parameter is optional, so a bare call applies the listed defaults, such as data
		/// axis 1 and one point per column.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		public virtual extern void SetProperties(
			[In] BarSeriesType nType = BarSeriesType.RMC_BARSINGLE,
			[In] BarSeriesStyle nStyle = BarSeriesStyle.RMC_BAR_FLAT,
			[In] bool nIsLucent = false,
			[In] RMC_Colors nColor = RMC_Colors.Default,
			[In] bool nIsHorizontal = false,
			[In] int nWhichDataAxis = 1,
			[In] ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE,
			[In] int nPointsPerColumn = 1,
			[In] Hatchmodes nHatchMode = Hatchmodes.RMC_HATCHBRUSH_OFF);

		/// <summary>
		/// Sets a single data point at nIndex. Nothing here checks the range, so whatever the
		/// native side does with an out-of-range index is passed straight back to the caller.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809363)]
		public virtual extern void SetDataValue([In] int nIndex, [In] double nData);

		/// <summary>
		/// Loads values in bulk from a delimited file. Only sFileName is required; the delimiter
		/// defaults to a comma, and the two selector strings default to empty. The int result comes
		/// from the native object unchanged.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809364)]
		public virtual extern int SetDataFile(
			[In] [MarshalAs(UnmanagedType.BStr)] string sFileName,
			[In] [MarshalAs(UnmanagedType.BStr)] string sLines2Read = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sFields2Read = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",",
			[In] bool nReverse = false);

		/// <summary>
		/// The second parameter is named nColorNew here but nColor in the gridless class. Callers
		/// that use named arguments must spell it to match the class they call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809365)]
		public virtual extern void SetColorValue([In] int nIndex, [In] RMC_Colors nColorNew);
	}

	/// <summary>
	/// The caption wrapper has no ComConversionLoss attribute, unlike most classes in this file,
	/// and exposes a single method.
	/// </summary>
	[ComImport]
	[Guid("BF46D647-6F24-46EC-B032-AFB338FC02AE")]
	[ClassInterface(ClassInterfaceType.None)]
	public class clCaptionClass : _clCaption, clCaption
	{
		/// <summary>
		/// sCaption has no default, so it must always be supplied. A font size of 0 is passed
		/// as-is, and the native side decides how to read it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809351)]
		public virtual extern void SetProperties(
			[In] [MarshalAs(UnmanagedType.BStr)] string sCaption,
			[In] RMC_Colors nBackColor = RMC_Colors.Default,
			[In] RMC_Colors nTextColor = RMC_Colors.Default,
			[In] int nFontSize = 0,
			[In] bool nBold = false);
	}

	/// <summary>
	/// Wrapper for the data axis. Its SetProperties takes the same parameter list as the X and Y
	/// axis interfaces, except for the alignment enum.
	/// </summary>
	[ComImport]
	[Guid("01A96E96-FB39-4885-804C-71CB1A419FB8")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComConversionLoss]
	public class clDaxClass : _clDax, clDax
	{
		/// <summary>
		/// Unlike the X and Y axis methods, nFontSize defaults to 0 here rather than 8. Omitting it
		/// therefore sends a different value depending on which axis is configured.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		public virtual extern void SetProperties(
			[In] DAxisAlignment nAlignment = DAxisAlignment.RMC_DATAAXISLEFT,
			[In] double nMinValue = 0d,
			[In] double nMaxValue = 0d,
			[In] int nTickCount = 0,
			[In] int nFontSize = 0,
			[In] RMC_Colors nTextColor = RMC_Colors.Default,
			[In] RMC_Colors nLineColor = RMC_Colors.Default,
			[In] AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID,
			[In] int nDecimalDigits = 0,
			[In] [MarshalAs(UnmanagedType.BStr)] string sAxisUnit = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sAxisText = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sAxisLabels = "",
			[In] TextAlignment nLabelTextAlignment = TextAlignment.RMC_TEXTCENTER);
	}

	/// <summary>
	/// Grid wrapper with one method, whose DispId is independent of the other classes.
	/// </summary>
	[ComImport]
	[Guid("D8B22E35-27DE-40BF-8106-2D658A06C157")]
	[ClassInterface(ClassInterfaceType.None)]
	public class clGridClass : _clGrid, clGrid
	{
		/// <summary>
		/// Position and size default to 0. Bicolor and gradient modes are off unless the caller
		/// asks for them.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809353)]
		public virtual extern void SetProperties(
			[In] RMC_Colors nBackColor = RMC_Colors.Default,
			[In] bool nAsGradient = false,
			[In] int nLeft = 0,
			[In] int nTop = 0,
			[In] int nWidth = 0,
			[In] int nHeight = 0,
			[In] GridBicolorMode nBicolor = GridBicolorMode.RMC_BICOLOR_NONE);
	}

	/// <summary>
	/// The gridless wrapper exposes data and color methods like the bar chart, but under different
	/// DispIds, so the two cannot share dispatch numbers.
	/// </summary>
	[ComImport]
	[Guid("B63C4EC2-A1A7-447B-94AE-814DFCF38842")]
	[ComConversionLoss]
	[ClassInterface(ClassInterfaceType.None)]
	public class clGridlessClass : _clGridless, clGridless
	{
		/// <summary>
		/// nStartAngle is passed to the native side as an int without any conversion. The explode
		/// and hatch modes default to their off values.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809359)]
		public virtual extern void SetProperties(
			[In] GridlessSeriesStyle nStyle = GridlessSeriesStyle.RMC_PIE_FLAT,
			[In] PieDonutAlignment nAlignment = PieDonutAlignment.RMC_FULL,
			[In] ExplodeMode nExplodemode = ExplodeMode.RMC_EXPLODE_NONE,
			[In] bool nIsLucent = false,
			[In] ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE,
			[In] Hatchmodes nHatchMode = Hatchmodes.RMC_HATCHBRUSH_OFF,
			[In] int nStartAngle = 0);

		/// <summary>
		/// Sets the color for the entry at nIndex. The same index space as SetDataValue is not
		/// guaranteed by anything shown.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		public virtual extern void SetColorValue([In] int nIndex, [In] RMC_Colors nColor);

		/// <summary>
		/// Stores one value at nIndex, using the same signature as the bar and line chart methods.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809362)]
		public virtual extern void SetDataValue([In] int nIndex, [In] double nData);

		/// <summary>
		/// Has the same file-loading signature and defaults as the bar chart version, but is
		/// reached through DispId 1610809363.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809363)]
		public virtual extern int SetDataFile(
			[In] [MarshalAs(UnmanagedType.BStr)] string sFileName,
			[In] [MarshalAs(UnmanagedType.BStr)] string sLines2Read = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sFields2Read = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",",
			[In] bool nReverse = false);
	}

	/// <summary>
	/// High-low-volume wrapper with configuration and data methods.
	/// </summary>
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[ComConversionLoss]
	[Guid("3E70BBA7-DED8-4A00-8687-CC33C61CDB89")]
	public class clHiLoVolClass : _clHiLoVol, clHiLoVol
	{
		/// <summary>
		/// nStyle has no default, so it must be passed. The three colors default independently,
		/// which lets a caller set the low and high colors without setting the base color.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809359)]
		public virtual extern void SetProperties(
			[In] HighLowSeriesStyle nStyle,
			[In] int nWhichDataAxis = 1,
			[In] RMC_Colors nColor = RMC_Colors.Default,
			[In] RMC_Colors nColorLow = RMC_Colors.Default,
			[In] RMC_Colors nColorHigh = RMC_Colors.Default);

		/// <summary>
		/// Single-value setter, dispatched as 1610809361 on this class.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		public virtual extern void SetDataValue([In] int nIndex, [In] double nData);

		/// <summary>
		/// Bulk loader with the usual comma delimiter default, dispatched as 1610809362 on this
		/// class.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809362)]
		public virtual extern int SetDataFile(
			[In] [MarshalAs(UnmanagedType.BStr)] string sFileName,
			[In] [MarshalAs(UnmanagedType.BStr)] string sLines2Read = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sFields2Read = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",",
			[In] bool nReverse = false);
	}

	/// <summary>
	/// Label axis wrapper. It takes labels from a file rather than numeric data.
	/// </summary>
	[ComImport]
	[Guid("94E9459A-13EE-40D8-89F6-9E56828D86FB")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComConversionLoss]
	public class clLaxClass : _clLax, clLax
	{
		/// <summary>
		/// nCount defaults to 1 and nTickCount defaults to 0. Text alignment comes before the line
		/// settings here, so the positional order differs from the other axis methods.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809358)]
		public virtual extern void SetProperties(
			[In] int nCount = 1,
			[In] int nTickCount = 0,
			[In] LAxisAlignment nAlignment = LAxisAlignment.RMC_LABELAXISLEFT,
			[In] int nFontSize = 8,
			[In] RMC_Colors nTextColor = RMC_Colors.Default,
			[In] TextAlignment nTextAlignment = TextAlignment.RMC_TEXTCENTER,
			[In] RMC_Colors nLineColor = RMC_Colors.Default,
			[In] AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID,
			[In] [MarshalAs(UnmanagedType.BStr)] string sAxisText = "");

		/// <summary>
		/// Reads label text from a delimited file, using the same parameters and defaults as the
		/// data loaders. The native int result is returned unchanged.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809361)]
		public virtual extern int SetLabelFile(
			[In] [MarshalAs(UnmanagedType.BStr)] string sFileName,
			[In] [MarshalAs(UnmanagedType.BStr)] string sLines2Read = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sFields2Read = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",",
			[In] bool nReverse = false);
	}

	/// <summary>
	/// Legend wrapper with a single configuration method.
	/// </summary>
	[ComImport]
	[Guid("98688D1F-13A4-47F3-AB0E-573C79249935")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComConversionLoss]
	public class clLegendClass : _clLegend, clLegend
	{
		/// <summary>
		/// nAlignment is required and every other parameter is optional. The font size defaults to
		/// 8 and bold is off.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809355)]
		public virtual extern void SetProperties(
			[In] LegendAlignment nAlignment,
			[In] RMC_Colors nBackColor = RMC_Colors.Default,
			[In] LegendStyle nStyle = LegendStyle.RMC_LEGENDRECT,
			[In] RMC_Colors nTextColor = RMC_Colors.Default,
			[In] int nFontSize = 8,
			[In] bool nBold = false);
	}

	/// <summary>
	/// Line chart wrapper, with a configuration method, a single-value setter and a file loader.
	/// </summary>
	[ComImport]
	[ComConversionLoss]
	[Guid("794C37EA-5D86-4A65-BE36-318385D37777")]
	[ClassInterface(ClassInterfaceType.None)]
	public class clLineChartClass : _clLineChart, clLineChart
	{
		/// <summary>
		/// nStyle and nLineStyle default to default(T), which is the zero value of each enum and
		/// not necessarily a named member.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809362)]
		public virtual extern void SetProperties(
			[In] LineSeriesType nType = LineSeriesType.RMC_LINE,
			[In] LineSeriesStyle nStyle = default(LineSeriesStyle),
			[In] SeriesLineStyles nLineStyle = default(SeriesLineStyles),
			[In] bool nIsLucent = false,
			[In] RMC_Colors nColor = RMC_Colors.Default,
			[In] SeriesSymbolStyles nSeriesSymbol = SeriesSymbolStyles.RMC_SYMBOL_NONE,
			[In] int nWhichDataAxis = 1,
			[In] ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE,
			[In] Hatchmodes nHatchMode = Hatchmodes.RMC_HATCHBRUSH_OFF);

		/// <summary>
		/// Single-value setter, dispatched as 1610809364. It uses the same index-and-value pattern
		/// as the bar chart.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809364)]
		public virtual extern void SetDataValue([In] int nIndex, [In] double nData);

		/// <summary>
		/// File loader dispatched as 1610809365. Only sFileName must be given; the comma delimiter
		/// and nReverse false apply when the other parameters are omitted.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809365)]
		public virtual extern int SetDataFile(
			[In] [MarshalAs(UnmanagedType.BStr)] string sFileName,
			[In] [MarshalAs(UnmanagedType.BStr)] string sLines2Read = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sFields2Read = "",
			[In] [MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",",
			[In] bool nReverse = false);
	}
}
