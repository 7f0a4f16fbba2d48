/*
 * Declares the managed side of a chart control's COM interop: a sink class that takes seven mouse
 * and double-click callbacks and hands each to a matching delegate field, plus the enums and RECT
 * struct used for chart styles, alignments, file types and error codes. A caller assigns the
 * delegate fields it needs, and calls arriving through the __RMChartX interface are then passed on
 * unchanged. The enums map names to fixed integers, each with its own Guid, and several reuse
 * numbers found in other enums.
 */
using System;
using System.Runtime.InteropServices;

namespace RMChart
{
  /// <summary>
  /// ClassInterfaceType.None means COM sees only the implemented __RMChartX interface, not a
  /// generated class interface, and FHidden marks the type as hidden in the type library.
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)]
  [TypeLibType(TypeLibTypeFlags.FHidden)]
  public sealed class __RMChartX_SinkHelper : __RMChartX
  {
    /// <summary>
    /// One delegate field per callback, public so a holder can assign them directly; a null field
    /// makes the matching callback do nothing.
    /// </summary>
    public __RMChartX_MouseDownEventHandler m_MouseDownDelegate;
    public __RMChartX_MouseUpEventHandler m_MouseUpDelegate;
    public __RMChartX_MouseMoveEventHandler m_MouseMoveDelegate;
    public __RMChartX_DblClickEventHandler m_DblClickDelegate;
    public __RMChartX_MouseDownAEventHandler m_MouseDownADelegate;
    public __RMChartX_MouseUpAEventHandler m_MouseUpADelegate;
    public __RMChartX_MouseMoveAEventHandler m_MouseMoveADelegate;
    /// <summary>
    /// Starts at 0 and is not read anywhere in this class.
    /// </summary>
    public int m_dwCookie;

    /// <summary>
    /// Every argument is forwarded by reference, so any change the handler makes to button, shift,
    /// x, y or info is seen by whoever raised the call; with no handler the arguments come back
    /// untouched.
    /// </summary>
    public void MouseDown(ref short button, ref short shift, ref float x, ref float y, ref tRMC_INFO info) { if (m_MouseDownDelegate != null) m_MouseDownDelegate (ref button, ref shift, ref x, ref y, ref info); }
    public void MouseUp(ref short button, ref short shift, ref float x, ref float y, ref tRMC_INFO info) { if (m_MouseUpDelegate != null) m_MouseUpDelegate (ref button, ref shift, ref x, ref y, ref info); }
    public void MouseMove(ref short button, ref short shift, ref float x, ref float y, ref tRMC_INFO info) { if (m_MouseMoveDelegate != null) m_MouseMoveDelegate (ref button, ref shift, ref x, ref y, ref info); }
    /// <summary>
    /// The only callback without arguments, so there is nothing to pass back.
    /// </summary>
    public void DblClick() { if (m_DblClickDelegate != null) m_DblClickDelegate (); }
    /// <summary>
    /// The three A callbacks match the plain ones except that info is a clInfo rather than a
    /// tRMC_INFO.
    /// </summary>
    public void MouseDownA(ref short button, ref short shift, ref float x, ref float y, ref clInfo info) { if (m_MouseDownADelegate != null) m_MouseDownADelegate (ref button, ref shift, ref x, ref y, ref info); }
    public void MouseUpA(ref short button, ref short shift, ref float x, ref float y, ref clInfo info) { if (m_MouseUpADelegate != null) m_MouseUpADelegate (ref button, ref shift, ref x, ref y, ref info); }
    public void MouseMoveA(ref short button, ref short shift, ref float x, ref float y, ref clInfo info) { if (m_MouseMoveADelegate != null) m_MouseMoveADelegate (ref button, ref shift, ref x, ref y, ref info); }

    /// <summary>
    /// Internal, so only code in this assembly can create a sink; the explicit zero and nulls are
    /// the same as the field defaults.
    /// </summary>
    internal __RMChartX_SinkHelper()
    {
      m_dwCookie = 0;
      m_MouseDownDelegate = null;
      m_MouseUpDelegate = null;
      m_MouseMoveDelegate = null;
      m_DblClickDelegate = null;
      m_MouseDownADelegate = null;
      m_MouseUpADelegate = null;
      m_MouseMoveADelegate = null;
    }
  }

  [Guid("02D0A19C-BC3C-495D-BDE0-A62BCD91AF6E")]
  public enum AxisLineStyle
  {
    RMC_LINESTYLESOLID = 0,
    RMC_LINESTYLEDASH = 1,
    RMC_LINESTYLEDOT = 2,
    RMC_LINESTYLEDASHDOT = 3,
    /// <summary>
    /// Values 4 and 5 are skipped, so NONE sits at 6 rather than directly after DASHDOT.
    /// </summary>
    RMC_LINESTYLENONE = 6,
  }

  [Guid("0E3864B4-3575-4A94-B0D5-BB897CF13A00")]
  public enum BarSeriesStyle
  {
    RMC_BAR_FLAT = 1,
    RMC_BAR_FLAT_GRADIENT1 = 2,
    RMC_BAR_FLAT_GRADIENT2 = 3,
    RMC_BAR_HOVER = 4,
    RMC_COLUMN_FLAT = 5,
    RMC_BAR_3D = 6,
    RMC_BAR_3D_GRADIENT = 7,
    RMC_COLUMN_3D = 8,
    RMC_COLUMN_3D_GRADIENT = 9,
    RMC_COLUMN_FLUTED = 10,
  }

  [Guid("19771F57-1B22-48B3-BD1E-FF46132EDB7B")]
  public enum BarSeriesType
  {
    RMC_BARSINGLE = 1,
    RMC_BARGROUP = 2,
    RMC_BARSTACKED = 3,
    RMC_BARSTACKED100 = 4,
    RMC_FLOATINGBAR = 5,
    RMC_FLOATINGBARGROUP = 6,
  }

  [Guid("ABF7E17E-A2AE-4EB0-B29D-FFDBFA6C0A67")]
  public enum CTypes
  {
    /// <summary>
    /// Not in numeric order: GRIDBASED (10) is listed last. VOLBAR equals
    /// HighLowSeriesStyle.RMC_VOLUMEBAR (31), and GRIDLESS equals the first GridlessSeriesStyle
    /// value (51).
    /// </summary>
    RMC_VOLBAR = 31,
    RMC_HIGHLOW = 41,
    RMC_GRIDLESS = 51,
    RMC_CUSTOMLINE = 60,
    RMC_XYCHART = 70,
    RMC_GRIDBASED = 10,
  }

  [Guid("6AA4A239-66AA-4C5E-80C9-8D2A4E9110B1")]
  public enum CtrlStyle
  {
    RMC_CTRLSTYLEFLAT = 0,
    RMC_CTRLSTYLEFLATSHADOW = 1,
    RMC_CTRLSTYLE3D = 2,
    RMC_CTRLSTYLE3DLIGHT = 3,
    RMC_CTRLSTYLEIMAGE = 4,
    RMC_CTRLSTYLEIMAGETILED = 5,
  }

  [Guid("388D3C94-E01C-41D3-A33B-6F3EBCA47C9D")]
  public enum DAxisAlignment
  {
    RMC_DATAAXISLEFT = 1,
    RMC_DATAAXISRIGHT = 2,
    RMC_DATAAXISTOP = 3,
    RMC_DATAAXISBOTTOM = 4,
  }

  [Guid("CFBE75A5-BF82-4D11-9492-D7AD53878098")]
  public enum ExplodeMode
  {
    /// <summary>
    /// Zero turns the mode off, and the named modes are negative.
    /// </summary>
    RMC_EXPLODE_NONE = 0,
    RMC_EXPLODE_SMALLEST = -1,
    RMC_EXPLODE_BIGGEST = -2,
  }

  [Guid("9DC7AB4D-0A79-401E-8DD6-1694928636BC")]
  public enum GridBicolorMode
  {
    RMC_BICOLOR_NONE = 0,
    RMC_BICOLOR_DATAAXIS = 1,
    RMC_BICOLOR_LABELAXIS = 2,
    RMC_BICOLOR_BOTH = 3,
  }

  [Guid("90173BE9-78B0-40D9-842B-96E8C07EB2FF")]
  public enum GridlessSeriesStyle
  {
    RMC_PIE_FLAT = 51,
    RMC_PIE_GRADIENT = 52,
    RMC_PIE_3D = 53,
    RMC_PIE_3D_GRADIENT = 54,
    RMC_DONUT_FLAT = 55,
    RMC_DONUT_GRADIENT = 56,
    RMC_DONUT_3D = 57,
    RMC_DONUT_3D_GRADIENT = 58,
    RMC_PYRAMIDE = 59,
    RMC_PYRAMIDE3 = 60,
  }

  [Guid("AAA206D8-49E5-4D92-A71D-7701E35D93A6")]
  public enum Hatchmodes
  {
    RMC_HATCHBRUSH_OFF = 0,
    RMC_HATCHBRUSH_ON = 1,
    RMC_HATCHBRUSH_ONPRINTING = 2,
  }

  [Guid("47C089BC-4C78-41E4-BFA8-7D3D665D9D21")]
  public enum HighLowSeriesStyle
  {
    RMC_OHLC = 1,
    RMC_CANDLESTICK = 2,
    RMC_VOLUMEBAR = 31,
  }

  [Guid("CBC32127-7E6D-497F-A37C-26409E08F764")]
  public enum LAxisAlignment
  {
    /// <summary>
    /// Label-axis values 5 to 8 follow the data-axis values 1 to 4, so the two alignment sets never
    /// share a number.
    /// </summary>
    RMC_LABELAXISLEFT = 5,
    RMC_LABELAXISRIGHT = 6,
    RMC_LABELAXISTOP = 7,
    RMC_LABELAXISBOTTOM = 8,
  }

  [Guid("897DC06E-3081-44AA-8807-1AAAE99AB4DD")]
  public enum LegendAlignment
  {
    /// <summary>
    /// NONE is -1. Each CUSTOM value is its plain counterpart plus 10, for example TOP 1 becomes
    /// CUSTOM_TOP 11, while 19 to 21 have no plain counterpart and 10 is unused.
    /// </summary>
    RMC_LEGEND_NONE = -1,
    RMC_LEGEND_TOP = 1,
    RMC_LEGEND_LEFT = 2,
    RMC_LEGEND_RIGHT = 3,
    RMC_LEGEND_BOTTOM = 4,
    RMC_LEGEND_UL = 5,
    RMC_LEGEND_UR = 6,
    RMC_LEGEND_LL = 7,
    RMC_LEGEND_LR = 8,
    RMC_LEGEND_ONVLABELS = 9,
    RMC_LEGEND_CUSTOM_TOP = 11,
    RMC_LEGEND_CUSTOM_LEFT = 12,
    RMC_LEGEND_CUSTOM_RIGHT = 13,
    RMC_LEGEND_CUSTOM_BOTTOM = 14,
    RMC_LEGEND_CUSTOM_UL = 15,
    RMC_LEGEND_CUSTOM_UR = 16,
    RMC_LEGEND_CUSTOM_LL = 17,
    RMC_LEGEND_CUSTOM_LR = 18,
    RMC_LEGEND_CUSTOM_CENTER = 19,
    RMC_LEGEND_CUSTOM_CR = 20,
    RMC_LEGEND_CUSTOM_CL = 21,
  }

  [Guid("8A95DFA7-9B7C-4DD9-8424-7D0EEF092BDA")]
  public enum LegendStyle
  {
    RMC_LEGENDNORECT = 1,
    RMC_LEGENDRECT = 2,
    RMC_LEGENDRECTSHADOW = 3,
    RMC_LEGENDROUNDRECT = 4,
    RMC_LEGENDROUNDRECTSHADOW = 5,
  }

  [Guid("473EC497-2F4B-47CE-BC86-7FAFB967FFCF")]
  public enum LineSeriesStyle
  {
    /// <summary>
    /// LINE_FLAT is 21, and the dotted and dashed variants count down from 19 to 16; 20 and 33 are
    /// unused.
    /// </summary>
    RMC_LINE_FLAT = 21,
    RMC_LINE_FLAT_DOT = 19,
    RMC_LINE_FLAT_DASH = 18,
    RMC_LINE_FLAT_DASHDOT = 17,
    RMC_LINE_FLAT_DASHDOTDOT = 16,
    RMC_LINE_CABLE = 22,
    RMC_LINE_3D = 23,
    RMC_LINE_3D_GRADIENT = 24,
    RMC_AREA_FLAT = 25,
    RMC_AREA_FLAT_GRADIENT_V = 26,
    RMC_AREA_FLAT_GRADIENT_H = 27,
    RMC_AREA_FLAT_GRADIENT_C = 28,
    RMC_AREA_3D = 29,
    RMC_AREA_3D_GRADIENT_V = 30,
    RMC_AREA_3D_GRADIENT_H = 31,
    RMC_AREA_3D_GRADIENT_C = 32,
    RMC_LINE_CABLE_SHADOW = 34,
    RMC_LINE_SYMBOLONLY = 35,
  }

  [Guid("1DD43574-98F9-42CF-887B-A2AC7D3BBEB1")]
  public enum LineSeriesType
  {
    /// <summary>
    /// RMC_LINE has the same value, 21, as LineSeriesStyle.RMC_LINE_FLAT.
    /// </summary>
    RMC_DEFAULT = 0,
    RMC_LINE = 21,
    RMC_AREA = 22,
    RMC_LINE_INDEXED = 23,
    RMC_AREA_INDEXED = 24,
    RMC_AREA_STACKED = 25,
    RMC_AREA_STACKED100 = 26,
  }

  [Guid("FBA67080-7EBD-421B-96C4-0CAB59068025")]
  public enum PieDonutAlignment
  {
    RMC_FULL = 1,
    RMC_HALF_TOP = 2,
    RMC_HALF_RIGHT = 3,
    RMC_HALF_BOTTOM = 4,
    RMC_HALF_LEFT = 5,
  }

  /// <summary>
  /// Sequential layout with Pack=4 and four int fields gives a 16-byte struct with fields in the
  /// order left, top, right, bottom.
  /// </summary>
  [StructLayout(LayoutKind.Sequential, Pack=4), Guid("3BDEBD6C-7BDF-4885-97C1-F6CCABE8DA1F")]
  public struct RECT
  {
    public int nLeft;
    public int nTop;
    public int nRight;
    public int nBottom;
  }

  [Guid("6AB2FE42-51B2-4171-AF40-D7036D3E766C")]
  public enum RMCError
  {
    /// <summary>
    /// Every code is negative except LEGENDSIZE, which is 1, and ARRAYDIM jumps to -90 after the
    /// run from -1 to -29.
    /// </summary>
    RMC_ERROR_MAXINST = -1,
    RMC_ERROR_MAXREGION = -2,
    RMC_ERROR_MAXSERIES = -3,
    RMC_ERROR_ALLOC = -4,
    RMC_ERROR_NODATA = -5,
    RMC_ERROR_CTRLID = -6,
    RMC_ERROR_SERIESINDEX = -7,
    RMC_ERROR_CREATEBITMAP = -8,
    RMC_ERROR_WRONGREGION = -9,
    RMC_ERROR_PARENTHANDLE = -10,
    RMC_ERROR_CREATEWINDOW = -11,
    RMC_ERROR_INIGDIP = -12,
    RMC_ERROR_PRINT = -13,
    RMC_ERROR_NOGDIP = -14,
    RMC_ERROR_RMCFILE = -15,
    RMC_ERROR_FILEFOUND = -16,
    RMC_ERROR_READLINES = -17,
    RMC_ERROR_XYAXIS = -18,
    RMC_ERROR_LEGENDTEXT = -19,
    RMC_ERROR_EMF = -20,
    RMC_ERROR_NODATA_COUNT = -21,
    RMC_ERROR_NODATA_ZERO = -22,
    RMC_ERROR_NOCOLOR = -23,
    RMC_ERROR_CLIPBOARD = -24,
    RMC_ERROR_CBINFO = -25,
    RMC_ERROR_FILECREATE = -26,
    RMC_ERROR_MAXCUSTOM = -27,
    RMC_ERROR_DATAINDEX = -28,
    RMC_ERROR_AXISALIGNMENT = -29,
    RMC_ERROR_ARRAYDIM = -90,
    RMC_ERROR_LEGENDSIZE = 1,
  }

  [Guid("0C32506B-6351-40D2-AA7F-BBD7EF3C9FEE")]
  public enum RMCFileType
  {
    /// <summary>
    /// Numbered from 1, so 0 is not a valid file type.
    /// </summary>
    RMC_EMF = 1,
    RMC_EMFPLUS = 2,
    RMC_BMP = 3,
  }
}
