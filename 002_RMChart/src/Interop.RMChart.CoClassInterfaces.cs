/*
 * Holds the colour enum, two empty placeholder interfaces, the dispatch interfaces for XY series
 * and label axes, and the coclass interfaces that host code declares its variables as. Each
 * coclass interface shown here reuses the Guid of the dispatch interface it extends, and CoClass
 * names the wrapper class that implements it. Calls made through a coclass interface go to the
 * component by the DispIds of its base interface, so those ids must equal the ones the wrapper
 * classes declare.
 */
namespace RMChart
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Only Default is used by these declarations. Its number is not given by the other files; -1
    /// is chosen here, a value no RGB colour takes.
    /// </summary>
    [Guid("F9C6115C-D533-4C57-827B-EE2BA44DCDA6")]
    public enum RMC_Colors
    {
        /// <summary>
        /// Every optional colour parameter in these declarations defaults to this member, so
        /// changing its number changes what an omitted colour argument sends.
        /// </summary>
        Default = -1,
    }

    /// <summary>
    /// Handed to the "A" mouse events. Its members are not given by the other files, so none are
    /// declared.
    /// </summary>
    [ComImport, Guid("33B917D9-5373-40BB-8CCA-99001F78A51B"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface clInfo
    {
    }

    /// <summary>
    /// Must stay empty: RMChartXClass implements no events, so any member here fails its build.
    /// </summary>
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface __RMChartX_Event
    {
    }

    /// <summary>
    /// Members and DispIds as clXYChartClass declares them.
    /// </summary>
    [ComImport, Guid("047A0931-6500-4240-B19A-FA11355D64AE"), ComConversionLoss, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _clXYChart
    {
        /// <summary>
        /// 0x6003000f is 1610809359 in decimal. The literal 0 converts to any enum, so leaving out
        /// either axis selector sends 0, which matches no member of XAxisAlignment (11, 12) or
        /// YAxisAlignment (9, 10).
        /// </summary>
        [DispId(0x6003000f)]
        void SetProperties([In] RMC_Colors nColor = RMC_Colors.Default, [In] XYSeriesStyle nStyle = XYSeriesStyle.RMC_XY_LINE, [In] SeriesLineStyles nLineStyle = SeriesLineStyles.RMC_LSTYLE_LINE, [In] SeriesSymbolStyles nSymbolStyle = SeriesSymbolStyles.RMC_SYMBOL_NONE, [In] XAxisAlignment nWhichXAxis = 0, [In] YAxisAlignment nWhichYAxis = 0, [In] ValueLabels nValueLabelOn = ValueLabels.RMC_VLABEL_NONE);
        /// <summary>
        /// X and Y values go in through separate calls that share nIndex. The id 0x60030010 is not
        /// used here, so the ids jump from SetProperties straight to 0x60030011 (1610809361).
        /// </summary>
        [DispId(0x60030011)]
        void SetDataXValue([In] int nIndex, [In] double nData);
        [DispId(0x60030012)]
        void SetDataYValue([In] int nIndex, [In] double nData);
        /// <summary>
        /// Same defaults as the series SetDataFile methods: empty line and field selectors, a comma
        /// delimiter and no reversal, and the int result comes back as the component returns it.
        /// </summary>
        [DispId(0x60030013)]
        int SetDataXFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sLines2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFields2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",", [In] bool nReverse = false);
        /// <summary>
        /// The Y loader's id is one above the X loader's; the two loaders differ only in id and
        /// name.
        /// </summary>
        [DispId(0x60030014)]
        int SetDataYFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sLines2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFields2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",", [In] bool nReverse = false);
    }

    /// <summary>
    /// Members and DispIds as clLaxClass declares them.
    /// </summary>
    [ComImport, Guid("23DB3F0C-D5F0-4384-AB5E-AF424E55CE1D"), ComConversionLoss, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _clLax
    {
        /// <summary>
        /// 0x6003000e is 1610809358, the decimal id clLaxClass gives SetProperties; both must
        /// change together.
        /// </summary>
        [DispId(0x6003000e)]
        void SetProperties([In] int nCount = 1, [In] int nTickCount = 0, [In] LAxisAlignment nAlignment = LAxisAlignment.RMC_LABELAXISLEFT, [In] int nFontSize = 8, [In] RMC_Colors nTextColor = RMC_Colors.Default, [In] TextAlignment nTextAlignment = TextAlignment.RMC_TEXTCENTER, [In] RMC_Colors nLineColor = RMC_Colors.Default, [In] AxisLineStyle nLineStyle = AxisLineStyle.RMC_LINESTYLESOLID, [In, MarshalAs(UnmanagedType.BStr)] string sAxisText = "");
        /// <summary>
        /// 0x60030011 is 1610809361, the same id clLaxClass gives SetLabelFile.
        /// </summary>
        [DispId(0x60030011)]
        int SetLabelFile([In, MarshalAs(UnmanagedType.BStr)] string sFileName, [In, MarshalAs(UnmanagedType.BStr)] string sLines2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFields2Read = "", [In, MarshalAs(UnmanagedType.BStr)] string sFieldDelimiter = ",", [In] bool nReverse = false);
    }

    /// <summary>
    /// Coclass interfaces: each takes the Guid of its default interface and names its class, so
    /// "new RMChartX()" creates an RMChartXClass.
    /// </summary>
    [ComImport, Guid("7F1FD90B-F2B4-431E-B921-96759DB0C870"), CoClass(typeof(RMChartXClass))]
    public interface RMChartX : _RMChartX, __RMChartX_Event { }
    /// <summary>
    /// These interfaces add no members of their own, so every call on them binds through the
    /// members and DispIds of their base interface.
    /// </summary>
    [ComImport, Guid("80595462-5749-448E-8284-3BB736E3AA83"), CoClass(typeof(clRegionClass))]
    public interface clRegion : _clRegion { }
    [ComImport, Guid("9F55686B-5F43-498B-8B04-43FC9767B442"), CoClass(typeof(clBarChartClass))]
    public interface clBarChart : _clBarChart { }
    [ComImport, Guid("C7F8A993-628A-4C6F-95BE-3BBB8183662C"), CoClass(typeof(clLineChartClass))]
    public interface clLineChart : _clLineChart { }
    /// <summary>
    /// This Guid equals _clXYChart's Guid, just as RMChartX, clXAxis, clYAxis and clLax repeat
    /// their base Guids.
    /// </summary>
    [ComImport, Guid("047A0931-6500-4240-B19A-FA11355D64AE"), CoClass(typeof(clXYChartClass))]
    public interface clXYChart : _clXYChart { }
    [ComImport, Guid("8AC92DCE-A2D7-494D-AE20-405A74377883"), CoClass(typeof(clXAxisClass))]
    public interface clXAxis : _clXAxis { }
    [ComImport, Guid("60D946BA-D21A-4817-8227-1B429342063D"), CoClass(typeof(clYAxisClass))]
    public interface clYAxis : _clYAxis { }
    [ComImport, Guid("E046593F-A4FD-42F9-9ABC-9005E058564A"), CoClass(typeof(clLegendClass))]
    public interface clLegend : _clLegend { }
    [ComImport, Guid("23DB3F0C-D5F0-4384-AB5E-AF424E55CE1D"), CoClass(typeof(clLaxClass))]
    public interface clLax : _clLax { }
    /// <summary>
    /// Calls through this interface must pass nStyle to SetProperties, because the base declares no
    /// default for it.
    /// </summary>
    [ComImport, Guid("C6A594A9-BB71-4947-89E3-548913136D7C"), CoClass(typeof(clHiLoVolClass))]
    public interface clHiLoVol : _clHiLoVol { }
    [ComImport, Guid("90D1582A-CB05-4089-A8F9-7C7DA9644D40"), CoClass(typeof(clGridlessClass))]
    public interface clGridless : _clGridless { }
    [ComImport, Guid("107CCD6F-5F17-44CD-9C6E-0D5D69A2D575"), CoClass(typeof(clGridClass))]
    public interface clGrid : _clGrid { }
    [ComImport, Guid("8BAC6A43-E61B-4823-9AA5-F45827672837"), CoClass(typeof(clDaxClass))]
    public interface clDax : _clDax { }
    /// <summary>
    /// The host reaches the caption only through this interface type, so its Guid must agree with
    /// the Guid of _clCaption.
    /// </summary>
    [ComImport, Guid("78798B98-2F5F-49D9-9834-7DD402CC75BA"), CoClass(typeof(clCaptionClass))]
    public interface clCaption : _clCaption { }
}
