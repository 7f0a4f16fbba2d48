/*
 * Binds a COM chart component into .NET: a region class whose parameterless Add methods create
 * parts, and whose indexed getters return interface references to XY, line and bar series and to X
 * and Y axes. Each of those series and axes has its own SetProperties call. Every method here is
 * an extern runtime call, so the work happens in the COM object. The managed side fixes only the
 * dispatch id, the argument marshaling and the default values. The struct at the top is a flat
 * record of 24 ints followed by 8 doubles, laid out in declaration order.
 */
namespace RMChart
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Sequential layout makes field order the memory layout, so moving, adding or retyping a field
    /// shifts every later offset that native code reads. With Pack=4 the 24 ints fill bytes 0 to
    /// 95. The doubles begin at offset 96, which is already 8-aligned, so no padding appears and
    /// the struct is 160 bytes in all.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack=4), Guid("D71D54D1-943B-4FDD-AEA9-CC6C0419BF8B")]
    public struct tRMC_INFO
    {
        public int nXPos;
        public int nYPos;
        public int nXMove;
        public int nYMove;
        public int nRegionIndex;
        public int nRLeft;
        public int nRTop;
        public int nRRight;
        public int nRBottom;
        public int nSeriesIndex;
        public int nDataIndex;
        public int nChartType;
        public int nSLeft;
        public int nSTop;
        public int nSRight;
        public int nSBottom;
        public int nSTop2;
        public int nSBottom2;
        public int nGLeft;
        public int nGTop;
        public int nGRight;
        public int nGBottom;
        public int nGCol;
        public int nGRow;
        /// <summary>
        /// The eight doubles follow all the ints: nData1 sits at byte 96 and nVirtData4 at byte
        /// 152.
        /// </summary>
        public double nData1;
        public double nData2;
        public double nData3;
        public double nData4;
        public double nVirtData1;
        public double nVirtData2;
        public double nVirtData3;
        public double nVirtData4;
    }

    /// <summary>
    /// With ComImport, constructing this class activates the COM object named by its Guid.
    /// ClassInterfaceType.None means no class interface is generated, so callers reach these
    /// members through _clRegion and clRegion, which the class implements.
    /// </summary>
    [ComImport, Guid("D7C7ECEA-CC49-43B6-8CEE-4DE0D04251F5"), ClassInterface(ClassInterfaceType.None)]
    public class clRegionClass : _clRegion, clRegion
    {
        /// <summary>
        /// The Add methods take no arguments and return nothing, so whatever they create is reached
        /// afterwards through the indexed getters such as get_XYSeries. Each DispId must match the
        /// dispatch id the COM object uses for that member.
        /// </summary>
        [DispId(0x60030027), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddBarSeries();
        [DispId(0x60030021), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddCaption();
        [DispId(0x60030023), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddDataAxis();
        [DispId(0x60030020), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddGrid();
        [DispId(0x6003002a), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddGridlessSeries();
        [DispId(0x6003002b), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddHighLowSeries();
        [DispId(0x60030022), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddLabelAxis();
        [DispId(0x60030026), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddLegend();
        [DispId(0x60030028), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddLineSeries();
        /// <summary>
        /// SpecialName together with the get_ prefix marks these as getters of indexed properties.
        /// The index is passed by value, and the result comes back as a COM interface reference
        /// typed as the named interface.
        /// </summary>
        [DispId(0x6803000d), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern clBarChart get_BarSeries([In] int nIndex);
        [DispId(0x6803000c), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern clLineChart get_LineSeries([In] int nIndex);
        [DispId(0x68030010), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern clXAxis get_XAxis([In] int nIndex);
        [DispId(0x6803000b), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern clXYChart get_XYSeries([In] int nIndex);
        [DispId(0x6803000f), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern clYAxis get_YAxis([In] int nIndex);
        [DispId(0x60030024), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddXAxis();
        [DispId(0x60030029), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddXYSeries();
        [DispId(0x60030025), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddYAxis();
        [DispId(0x6003002c), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddVolumeBarSeries();
        /// <summary>
        /// Position and size are four ints, the footer is marshaled as a BSTR and the border flag
        /// as a bool. C# copies default values into each call site at compile time, so changing the
        /// empty string or false here reaches callers only once they are recompiled.
        /// </summary>
        [DispId(0x6003001e), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetProperties([In] int nLeft, [In] int nTop, [In] int nWidth, [In] int nHeight, [In, MarshalAs(UnmanagedType.BStr)] string sFooter = "", [In] bool nShowBorder = false);
    }

    /// <summary>
    /// Like the region class, this exposes no class interface of its own. Its members are reached
    /// through _clXYChart and clXYChart.
    /// </summary>
    [ComImport, Guid("D25F4207-AEB2-4C78-9B09-10DE1B0D07D3"), ClassInterface(ClassInterfaceType.None), ComConversionLoss]
    public class clXYChartClass : _clXYChart, clXYChart
    {
        /// <summary>
        /// Both axis arguments default to 0 by value rather than a named member; neither alignment
        /// enum names 0.
        /// </summary>
        [DispId(0x6003000f), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetProperties([In] RMC_Colors nColor = RMC_Colors.Default, [In] XYSeriesStyle nStyle = XYSeriesStyle.RMC_XY_LINE, [In] SeriesLineStyles nLineStyle = SeriesLineStyles.RMC_LSTYLE_LINE, [In] SeriesSymbolStyles nSymbolStyle = SeriesSymbolStyles.RMC_SYMBOL_NONE, [In] XAxisAlignment nWhichXAxis = 0, [In] YAxisAlignment nWhichYAxis = 0, [In] ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE);
        /// <summary>
        /// Managed code does not check the index or the value before the call. X and Y values are
        /// set by separate calls that share the same index.
        /// </summary>
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetDataXValue([In] int nIndex, [In] double nData);
        [DispId(0x60030012), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetDataYValue([In] int nIndex, [In] double nData);
        /// <summary>
        /// All four strings travel as BSTRs, with defaults of empty, empty and a comma, and
        /// nReverse defaults to false. The int result is returned from the COM call without being
        /// interpreted here.
        /// </summary>
        [DispId(0x60030013), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetDataXFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sLines2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFields2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",", [In] bool nReverse = false);
        /// <summary>
        /// Takes the same parameters and defaults as SetDataXFile, but is bound to its own dispatch
        /// id.
        /// </summary>
        [DispId(0x60030014), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetDataYFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sLines2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFields2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",", [In] bool nReverse = false);
    }

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("CC340E12-100F-43F9-B171-E42AC37C8BF5"), ComConversionLoss]
    public class clXAxisClass : _clXAxis, clXAxis
    {
        /// <summary>
        /// All thirteen parameters are optional, so callers can name only the ones they change.
        /// Both the minimum and maximum values default to 0.0, and the font size defaults to 8.
        /// </summary>
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetProperties([In] XAxisAlignment nAlignment = XAxisAlignment.RMC_XAXISBOTTOM, [In] double nMinValue = 0.0, [In] double nMaxValue = 0.0, [In] int nTickCount = 0, [In] int nFontSize = 8, [In] RMC_Colors nTextColor = RMC_Colors.Default, [In] RMC_Colors nLineColor = RMC_Colors.Default, [In] AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID, [In] int nDecimalDigits = 0, [In, MarshalAs(UnmanagedType.BStr)] string sAxisUnit = "", [In, MarshalAs(UnmanagedType.BStr)] string sAxisText = "", [In, MarshalAs(UnmanagedType.BStr)] string sAxisLabels = "", [In] TextAlignment nLabelTextAlignment = TextAlignment.RMC_TEXTCENTER);
    }

    [ComImport, ComConversionLoss, ClassInterface(ClassInterfaceType.None), Guid("A35A40D7-52FD-4301-9780-9C6D66D69D00")]
    public class clYAxisClass : _clYAxis, clYAxis
    {
        /// <summary>
        /// Matches the X axis call parameter for parameter, except that the alignment is a
        /// YAxisAlignment defaulting to RMC_YAXISLEFT. Both axis classes use the same DispId for
        /// SetProperties.
        /// </summary>
        [DispId(0x60030011), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetProperties([In] YAxisAlignment nAlignment = YAxisAlignment.RMC_YAXISLEFT, [In] double nMinValue = 0.0, [In] double nMaxValue = 0.0, [In] int nTickCount = 0, [In] int nFontSize = 8, [In] RMC_Colors nTextColor = RMC_Colors.Default, [In] RMC_Colors nLineColor = RMC_Colors.Default, [In] AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID, [In] int nDecimalDigits = 0, [In, MarshalAs(UnmanagedType.BStr)] string sAxisUnit = "", [In, MarshalAs(UnmanagedType.BStr)] string sAxisText = "", [In, MarshalAs(UnmanagedType.BStr)] string sAxisLabels = "", [In] TextAlignment nLabelTextAlignment = TextAlignment.RMC_TEXTCENTER);
    }
}
