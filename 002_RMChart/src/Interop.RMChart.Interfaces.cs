/*
 * Declares the managed COM interop surface of a chart control: delegate types for the mouse events
 * its `__RMChartX` event source raises, and imported dual interfaces for regions, series, axes,
 * legend, grid and caption. Each mouse event has two handler shapes: one receives a `tRMC_INFO`
 * structure by reference, and the "A" variant receives a `clInfo` object marshaled as a COM
 * interface. Every delegate parameter is `ref` with In and Out, so changes a handler makes to
 * Button, Shift, x, y or the info argument are marshaled back to the raising component. On the
 * region interface, the Add methods take no arguments, and series and axis objects come back only
 * from the indexed get_ methods.
 */
namespace RMChart {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Source interface: __RMChartX
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __RMChartX_MouseUpEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float x, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref tRMC_INFO tINFO);
    
    /// <summary>
    /// Source interface: __RMChartX
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __RMChartX_MouseUpAEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float x, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref clInfo oInfo);
    
    /// <summary>
    /// Source interface: __RMChartX
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __RMChartX_MouseMoveEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float x, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref tRMC_INFO tINFO);
    
    /// <summary>
    /// Source interface: __RMChartX
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __RMChartX_MouseMoveAEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float x, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref clInfo oInfo);
    
    /// <summary>
    /// Source interface: __RMChartX
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __RMChartX_MouseDownEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float x, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref tRMC_INFO tINFO);

    /// <summary>
    /// Source interface: __RMChartX
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __RMChartX_MouseDownAEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float x, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref clInfo oInfo);
    

    /// <summary>
    /// The Guid must equal the interface id in the component's type library, because the runtime
    /// requests this interface by that id. As a ComImport interface with no InterfaceType
    /// attribute, it is called through the vtable as a dual interface. Member declaration order
    /// therefore fixes slot order, and reordering or inserting members would call the wrong native
    /// methods.
    /// </summary>
    [Guid("80595462-5749-448e-8284-3bb736e3aa83")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _clRegion
    {
        /// <summary>
        /// Position and size are required. sFooter defaults to an empty BSTR and nShowBorder to
        /// false. A bool on a COM interface method marshals as VARIANT_BOOL by default.
        /// </summary>
        [DispId(1610809374)]
        void SetProperties([In] int nLeft, [In] int nTop, [In] int nWidth, [In] int nHeight, [In][MarshalAs(UnmanagedType.BStr)] string sFooter = "", [In] bool nShowBorder = false);
        
        /// <summary>
        /// Like the other Add methods, this takes no arguments and returns nothing, so a caller
        /// cannot get a handle to what it adds from the call itself.
        /// </summary>
        [DispId(1610809376)]
        void AddGrid();
        
        [DispId(1610809377)]
        void AddCaption();
        
        [DispId(1610809378)]
        void AddLabelAxis();
        
        [DispId(1610809379)]
        void AddDataAxis();
        
        [DispId(1610809380)]
        void AddXAxis();
        
        /// <summary>
        /// Declared as a plain method with a get_ prefix rather than as an indexed property. The
        /// caller passes nIndex and gets back the returned interface pointer wrapped in a runtime
        /// callable wrapper.
        /// </summary>
        [DispId(1745027088)]
        [return: MarshalAs(UnmanagedType.Interface)]
        clXAxis get_XAxis([In] int nIndex);
        
        /// <summary>
        /// The accessor for this axis, get_YAxis, follows immediately; the same Add-then-get_
        /// pairing repeats for bar, line and XY series.
        /// </summary>
        [DispId(1610809381)]
        void AddYAxis();
        
        [DispId(1745027087)]
        [return: MarshalAs(UnmanagedType.Interface)]
        clYAxis get_YAxis([In] int nIndex);
        
        [DispId(1610809382)]
        void AddLegend();
        
        [DispId(1610809383)]
        void AddBarSeries();
        
        [DispId(1745027085)]
        [return: MarshalAs(UnmanagedType.Interface)]
        clBarChart get_BarSeries([In] int nIndex);
        
        [DispId(1610809384)]
        void AddLineSeries();
        
        [DispId(1745027084)]
        [return: MarshalAs(UnmanagedType.Interface)]
        clLineChart get_LineSeries([In] int nIndex);
        
        [DispId(1610809385)]
        void AddXYSeries();
        
        [DispId(1745027083)]
        [return: MarshalAs(UnmanagedType.Interface)]
        clXYChart get_XYSeries([In] int nIndex);
        
        /// <summary>
        /// Gridless, high-low and volume-bar series have Add methods here but no indexed getters on
        /// this interface.
        /// </summary>
        [DispId(1610809386)]
        void AddGridlessSeries();
        
        [DispId(1610809387)]
        void AddHighLowSeries();
        
        [DispId(1610809388)]
        void AddVolumeBarSeries();
    }

    /// <summary>
    /// ComConversionLoss records that some type information was lost when this interface was
    /// imported from the type library. Members are still called by vtable slot in declaration
    /// order.
    /// </summary>
    [Guid("9F55686B-5F43-498b-8B04-43FC9767B442")]
    [ComConversionLoss]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _clBarChart
    {
        /// <summary>
        /// Every parameter is optional, and C# compiles the defaults into each call site. For
        /// example, SetProperties(BarSeriesType.RMC_BARSINGLE) still sends all nine arguments, with
        /// nWhichDataAxis = 1 and nPointsPerColumn = 1 filled in. Changing a default here therefore
        /// only affects callers that are recompiled.
        /// </summary>
        [DispId(1610809361)]
        void SetProperties([In] BarSeriesType nType = BarSeriesType.RMC_BARSINGLE, [In] BarSeriesStyle nStyle = BarSeriesStyle.RMC_BAR_FLAT, [In] bool nIsLucent = false, [In] RMC_Colors nColor = RMC_Colors.Default, [In] bool nIsHorizontal = false, [In] int nWhichDataAxis = 1, [In] ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE, [In] int nPointsPerColumn = 1, [In] Hatchmodes nHatchMode = Hatchmodes.RMC_HATCHBRUSH_OFF);
        
        /// <summary>
        /// Sets one value at nIndex; the valid index range is decided by the component, not by this
        /// declaration.
        /// </summary>
        [DispId(1610809363)]
        void SetDataValue([In] int nIndex, [In] double nData);
        
        /// <summary>
        /// All four strings travel as BSTRs, and sFieldDelimiter defaults to a comma. The int
        /// result is passed through unchanged from the component.
        /// </summary>
        [DispId(1610809364)]
        int SetDataFile([In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In][MarshalAs(UnmanagedType.BStr)] string sLines2Read = "", [In][MarshalAs(UnmanagedType.BStr)] string sFields2Read = "", [In][MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",", [In] bool nReverse = false);
        
        /// <summary>
        /// DispIds only need to be unique within one interface, so this number also names other
        /// members on the gridless, high-low and data-axis interfaces without conflict.
        /// </summary>
        [DispId(1610809365)]
        void SetColorValue([In] int nIndex, [In] RMC_Colors nColorNew);
    }

    [Guid("C7F8A993-628A-4c6f-95BE-3BBB8183662C")]
    [ComConversionLoss]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _clLineChart
    {
        /// <summary>
        /// nStyle and nLineStyle default to the zero value of their enum types, whichever member
        /// that is, rather than to a named member.
        /// </summary>
        [DispId(1610809362)]
        void SetProperties([In] LineSeriesType nType = LineSeriesType.RMC_LINE, [In] LineSeriesStyle nStyle = default(LineSeriesStyle), [In] SeriesLineStyles nLineStyle = default(SeriesLineStyles), [In] bool nIsLucent = false, [In] RMC_Colors nColor = RMC_Colors.Default, [In] SeriesSymbolStyles nSeriesSymbol = SeriesSymbolStyles.RMC_SYMBOL_NONE, [In] int nWhichDataAxis = 1, [In] ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE, [In] Hatchmodes nHatchMode = Hatchmodes.RMC_HATCHBRUSH_OFF);
        
        /// <summary>
        /// Uses the same DispId that _clBarChart gives to SetDataFile; the two do not collide
        /// because dispatch ids are resolved per interface.
        /// </summary>
        [DispId(1610809364)]
        void SetDataValue([In] int nIndex, [In] double nData);
        
        /// <summary>
        /// Has the same signature and defaults as the bar chart's SetDataFile but sits at a
        /// different DispId.
        /// </summary>
        [DispId(1610809365)]
        int SetDataFile([In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In][MarshalAs(UnmanagedType.BStr)] string sLines2Read = "", [In][MarshalAs(UnmanagedType.BStr)] string sFields2Read = "", [In][MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",", [In] bool nReverse = false);
    }

    [Guid("90D1582A-CB05-4089-A8F9-7C7DA9644D40")]
    [ComConversionLoss]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _clGridless
    {
        /// <summary>
        /// nStartAngle defaults to 0. Unlike the bar and line series, this interface has no
        /// nWhichDataAxis parameter.
        /// </summary>
        [DispId(1610809359)]
        void SetProperties([In] GridlessSeriesStyle nStyle = GridlessSeriesStyle.RMC_PIE_FLAT, [In] PieDonutAlignment nAlignment = PieDonutAlignment.RMC_FULL, [In] ExplodeMode nExplodemode = ExplodeMode.RMC_EXPLODE_NONE, [In] bool nIsLucent = false, [In] ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE, [In] Hatchmodes nHatchMode = Hatchmodes.RMC_HATCHBRUSH_OFF, [In] int nStartAngle = 0);
        
        /// <summary>
        /// Here SetColorValue comes before SetDataValue, the reverse of _clBarChart. Each interface
        /// follows its own slot layout, so do not reorder members to make them match.
        /// </summary>
        [DispId(1610809361)]
        void SetColorValue([In] int nIndex, [In] RMC_Colors nColor);
        
        [DispId(1610809362)]
        void SetDataValue([In] int nIndex, [In] double nData);
        
        [DispId(1610809363)]
        int SetDataFile([In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In][MarshalAs(UnmanagedType.BStr)] string sLines2Read = "", [In][MarshalAs(UnmanagedType.BStr)] string sFields2Read = "", [In][MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",", [In] bool nReverse = false);
    }

    [Guid("C6A594A9-BB71-4947-89E3-548913136D7C")]
    [ComConversionLoss]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _clHiLoVol
    {
        /// <summary>
        /// nStyle has no default and must always be passed. Three colour arguments follow, each
        /// defaulting to RMC_Colors.Default.
        /// </summary>
        [DispId(1610809359)]
        void SetProperties([In] HighLowSeriesStyle nStyle, [In] int nWhichDataAxis = 1, [In] RMC_Colors nColor = RMC_Colors.Default, [In] RMC_Colors nColorLow = RMC_Colors.Default, [In] RMC_Colors nColorHigh = RMC_Colors.Default);
        
        [DispId(1610809361)]
        void SetDataValue([In] int nIndex, [In] double nData);
        
        /// <summary>
        /// Shares its DispId with _clGridless.SetDataFile; the two are separate interfaces, so the
        /// numbers do not interact.
        /// </summary>
        [DispId(1610809362)]
        int SetDataFile([In][MarshalAs(UnmanagedType.BStr)] string sFileName, [In][MarshalAs(UnmanagedType.BStr)] string sLines2Read = "", [In][MarshalAs(UnmanagedType.BStr)] string sFields2Read = "", [In][MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",", [In] bool nReverse = false);
    }

    /// <summary>
    /// The only member is SetProperties, so every axis setting is sent in a single call.
    /// </summary>
    [Guid("8BAC6A43-E61B-4823-9AA5-F45827672837")]
    [ComConversionLoss]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _clDax 
    {
        /// <summary>
        /// nMinValue and nMaxValue both default to 0, as do nTickCount, nFontSize and
        /// nDecimalDigits. How the component reads those zeros is its own rule. Axis labels are
        /// passed as one sAxisLabels string, not as a list.
        /// </summary>
        [DispId(1610809361)]
        void SetProperties([In] DAxisAlignment nAlignment = DAxisAlignment.RMC_DATAAXISLEFT, [In] double nMinValue = 0d, [In] double nMaxValue = 0d, [In] int nTickCount = 0, [In] int nFontSize = 0, [In] RMC_Colors nTextColor = RMC_Colors.Default, [In] RMC_Colors nLineColor = RMC_Colors.Default, [In] AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID, [In] int nDecimalDigits = 0, [In][MarshalAs(UnmanagedType.BStr)] string sAxisUnit = "", [In][MarshalAs(UnmanagedType.BStr)] string sAxisText = "", [In][MarshalAs(UnmanagedType.BStr)] string sAxisLabels = "", [In] TextAlignment nLabelTextAlignment = TextAlignment.RMC_TEXTCENTER);
    }
    
    /// <summary>
    /// Like the caption interface, this exposes a single SetProperties member, but its first
    /// argument is required.
    /// </summary>
    [Guid("E046593F-A4FD-42f9-9ABC-9005E058564A")]
    [ComConversionLoss]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _clLegend
    {
        /// <summary>
        /// nAlignment has no default and has to come first; nFontSize defaults to 8, not to 0 as
        /// the caption and data axis font sizes do.
        /// </summary>
        [DispId(1610809355)]
        void SetProperties([In] LegendAlignment nAlignment, [In] RMC_Colors nBackColor = RMC_Colors.Default, [In] LegendStyle nStyle = LegendStyle.RMC_LEGENDRECT, [In] RMC_Colors nTextColor = RMC_Colors.Default, [In] int nFontSize = 8, [In] bool nBold = false);
    }

    /// <summary>
    /// Unlike the series and axis interfaces, this one carries no ComConversionLoss attribute.
    /// </summary>
    [Guid("107CCD6F-5F17-44cd-9C6E-0D5D69A2D575")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _clGrid
    {
        /// <summary>
        /// Every parameter is optional; the grid rectangle defaults to 0 for all of nLeft, nTop,
        /// nWidth and nHeight, and bicolour mode to RMC_BICOLOR_NONE.
        /// </summary>
        [DispId(1610809353)]
        void SetProperties([In] RMC_Colors nBackColor = RMC_Colors.Default, [In] bool nAsGradient = false, [In] int nLeft = 0, [In] int nTop = 0, [In] int nWidth = 0, [In] int nHeight = 0, [In] GridBicolorMode nBicolor = GridBicolorMode.RMC_BICOLOR_NONE);
    }
    
    [Guid("78798B98-2F5F-49D9-9834-7DD402CC75BA")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface _clCaption
    {
        /// <summary>
        /// sCaption has no default and must be supplied. The colours default to RMC_Colors.Default,
        /// nFontSize to 0 and nBold to false.
        /// </summary>
        [DispId(1610809351)]
        void SetProperties([In][MarshalAs(UnmanagedType.BStr)] string sCaption, [In] RMC_Colors nBackColor = RMC_Colors.Default, [In] RMC_Colors nTextColor = RMC_Colors.Default, [In] int nFontSize = 0, [In] bool nBold = false);
    }
}
