/*
 * Declares the interop assembly for the ExcelOCX type library: assembly metadata, an internal
 * event sink helper and event provider built on COM connection points, and public enums whose
 * integer values are what actually reach the control. The event provider is constructed with a
 * connection-point container. Its Init looks up one connection point by interface GUID and starts
 * an empty list of sink helpers. The sink helper implements the imported __ExcelOCX interface and
 * carries a cookie field, which is where connection-point Advise hands back its token. The enums
 * hold no behaviour; only their numeric values cross the interop boundary, so those values must
 * not be renumbered.
 */
[assembly: System.Reflection.AssemblyTrademarkAttribute("")]
[assembly: System.Runtime.InteropServices.ComVisibleAttribute(false)]
[assembly: System.Reflection.AssemblyConfigurationAttribute("")]
[assembly: System.Reflection.AssemblyTitleAttribute("Interop.Excel_OCX")]
[assembly: System.Reflection.AssemblyDescriptionAttribute("Interop type library for object __ExcelOCX")]
[assembly: System.Runtime.InteropServices.GuidAttribute("18EFBC25-59E3-11D5-ADCD-00A024C796A2")]
[assembly: System.Runtime.InteropServices.ImportedFromTypeLibAttribute("ExcelOCX")]
[assembly: System.Reflection.AssemblyCompanyAttribute("RalnoLor")]
[assembly: System.Reflection.AssemblyCopyrightAttribute("Copyright © RalnoLor 2002")]
[assembly: System.Reflection.AssemblyProductAttribute("ExcelOCX")]
[assembly: System.Reflection.AssemblyFileVersionAttribute("1.13.4.23")]
[assembly: System.Reflection.AssemblyInformationalVersionAttribute("1.13.4.23")]
[assembly: System.Reflection.AssemblyVersionAttribute("84.0.0.0")]

namespace Excel_OCX {
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    /// <summary>
    /// ClassInterfaceType.None stops the runtime from making a class interface, so COM callers
    /// reach this object only through the __ExcelOCX interface it implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(ClassInterfaceType.None)]
    internal sealed class __ExcelOCX_SinkHelper : __ExcelOCX
    {
        /// <summary>
        /// Public so event plumbing can store the connection cookie here; the same value is needed
        /// later to unhook this sink.
        /// </summary>
        public int m_dwCookie;

        internal __ExcelOCX_SinkHelper() {
            m_dwCookie = 0;
        }
    }

    internal sealed partial class __ExcelOCX_EventProvider : Excel_OCX.__ExcelOCX_Event, System.IDisposable
    {
        /// <summary>
        /// Set only by the constructor; every lookup in Init goes through this container.
        /// </summary>
        System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Stays null until Init runs, since the constructor creates only the container reference.
        /// </summary>
        System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until Init succeeds; it is the single connection point this provider works against.
        /// </summary>
        System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Must run before the connection point or sink list is used. It fills both fields from the
        /// container and does not advise any sink itself.
        /// </summary>
        void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP = null;
            // Identifies the outgoing event interface to look up. The Guid constructor requires
            // exactly 16 bytes and throws on any other length.
            System.Guid g = new System.Guid(new byte[] {81,149,33,70,184,189,98,66,171,124,211,44,136,23,233,228});
            // A failing HRESULT from the lookup surfaces as an exception here, before either field
            // below is assigned, so a failed Init leaves both null.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
            this.m_ConnectionPoint = pCP;
            // The list is created after a successful lookup, and each call to Init replaces any
            // earlier list.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// The cast throws InvalidCastException at once for an object that is not a
        /// connection-point container. Null passes the cast and fails only when Init calls into it.
        /// </summary>
        public __ExcelOCX_EventProvider(object pCPC) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(pCPC));
        }

        /// <summary>
        /// Runs the class's Finalize cleanup directly, then tells the GC not to finalize this
        /// object, so the cleanup does not run a second time.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// Values run from 5 to 12 but are declared out of numeric order, so sorting or iterating by
    /// value differs from source order.
    /// </summary>
    [GuidAttribute("4751F591-3C71-42C6-A2E6-6E8C3E213A80")]
    public enum BorderType
    {
        xloDiagonalDown = 5,
        xloDiagonalUp = 6,
        xloEdgeBottom = 9,
        xloEdgeLeft = 7,
        xloEdgeRight = 10,
        xloEdgeTop = 8,
        xloInsideHorizontal = 12,
        xloInsideVertical = 11,
    }

    /// <summary>
    /// Starts at 1, not 0, so default(CalcType) is zero and matches none of these members.
    /// </summary>
    [GuidAttribute("6CFBC2CC-5475-4B23-9B95-9690856B32C9")]
    public enum CalcType
    {
        xloAutomatic = 1,
        xloSemiautomatic = 2,
        xloManual = 3,
    }

    /// <summary>
    /// All three values are negative and are passed to the control unchanged; treat them as opaque
    /// codes, not as an ordered range.
    /// </summary>
    [GuidAttribute("C7399B29-506F-4084-8927-998BEA7558AD")]
    public enum CellDataType
    {
        xloValues = -4163,
        xloComments = -4144,
        xloFormulas = -4123,
    }

    /// <summary>
    /// Whole is 1 and part is 2, the reverse of declaration order.
    /// </summary>
    [GuidAttribute("5046B162-2433-48F9-A798-8E085AF098B3")]
    public enum CellPartType
    {
        xloPart = 2,
        xloWhole = 1,
    }

    /// <summary>
    /// Zero-based, so default(CenterType) is the vertical option.
    /// </summary>
    [GuidAttribute("6002EF2F-7EEA-4120-B419-73CC10FDA428")]
    public enum CenterType
    {
        xloCenterVertically = 0,
        xloCenterHorizontally = 1,
    }

    /// <summary>
    /// Mixes negative and positive codes in no numeric order. Values are sent as-is, so a new
    /// member must use the exact code the control expects.
    /// </summary>
    [GuidAttribute("78C171C3-176C-4A8E-AD6E-ACD324C05C25")]
    public enum ChartType
    {
        xlo3DArea = -4098,
        xlo3DAreaStacked = 78,
        xlo3DAreaStacked100 = 79,
        xlo3DBarClustered = 60,
        xlo3DBarStacked = 61,
        xlo3DBarStacked100 = 62,
        xlo3DColumn = -4100,
        xlo3DColumnClustered = 54,
        xlo3DColumnStacked = 55,
        xlo3DColumnStacked100 = 56,
        xlo3DLine = -4101,
        xlo3DPie = -4102,
        xlo3DPieExploded = 70,
        xloArea = 1,
        xloAreaStacked = 76,
        xloAreaStacked100 = 77,
        xloBarClustered = 57,
        xloBarOfPie = 71,
        xloBarStacked = 58,
        xloBarStacked100 = 59,
        xloBubble = 15,
        xloBubble3DEffect = 87,
        xloColumnClustered = 51,
        xloColumnStacked = 52,
        xloColumnStacked100 = 53,
        xloConeBarClustered = 102,
        xloConeBarStacked = 103,
        xloConeBarStacked100 = 104,
        xloConeCol = 105,
        xloConeColClustered = 99,
        xloConeColStacked = 100,
        xloConeColStacked100 = 101,
        xloCylinderBarClustered = 95,
        xloCylinderBarStacked = 96,
        xloCylinderBarStacked100 = 97,
        xloCylinderCol = 98,
        xloCylinderColClustered = 92,
        xloCylinderColStacked = 93,
        xloCylinderColStacked100 = 94,
        xloDoughnut = -4120,
        xloDoughnutExploded = 80,
        xloLine = 4,
        xloLineMarkers = 65,
        xloLineMarkersStacked = 66,
        xloLineMarkersStacked100 = 67,
        xloLineStacked = 63,
        xloLineStacked100 = 64,
        xloPie = 5,
        xloPieExploded = 69,
        xloPieOfPie = 68,
        xloPyramidBarClustered = 109,
        xloPyramidBarStacked = 110,
        xloPyramidBarStacked100 = 111,
        xloPyramidCol = 112,
        xloPyramidColClustered = 106,
        xloPyramidColStacked = 107,
        xloPyramidColStacked100 = 108,
        xloRadar = -4151,
        xloRadarFilled = 82,
        xloRadarMarkers = 81,
        xloStockHLC = 88,
        xloStockOHLC = 89,
        xloStockVHLC = 90,
        xloStockVOHLC = 91,
        xloSurface = 83,
        xloSurfaceTopView = 85,
        xloSurfaceTopViewWireframe = 86,
        xloSurfaceWireframe = 84,
        xloXYScatter = -4169,
        xloXYScatterLines = 74,
        xloXYScatterLinesNoMarkers = 75,
        xloXYScatterSmooth = 72,
        xloXYScatterSmoothNoMarkers = 73,
    }

    /// <summary>
    /// Maps column letters to 1-based indices in bijective base 26 (no zero digit). For example, AA
    /// is 1×26+1=27 and AZ is 1×26+26=52.
    /// </summary>
    [GuidAttribute("0CF607F8-A0CD-4FE1-951B-0792000F9C3D")]
    public enum ColType
    {
        xlo_A = 1,
        xlo_B = 2,
        xlo_C = 3,
        xlo_D = 4,
        xlo_E = 5,
        xlo_F = 6,
        xlo_G = 7,
        xlo_H = 8,
        xlo_I = 9,
        xlo_J = 10,
        xlo_K = 11,
        xlo_L = 12,
        xlo_M = 13,
        xlo_N = 14,
        xlo_O = 15,
        xlo_P = 16,
        xlo_Q = 17,
        xlo_R = 18,
        xlo_S = 19,
        xlo_T = 20,
        xlo_U = 21,
        xlo_V = 22,
        xlo_W = 23,
        xlo_X = 24,
        xlo_Y = 25,
        xlo_Z = 26,
        xloAA = 27,
        xloAB = 28,
        xloAC = 29,
        xloAD = 30,
        xloAE = 31,
        xloAF = 32,
        xloAG = 33,
        xloAH = 34,
        xloAI = 35,
        xloAJ = 36,
        xloAK = 37,
        xloAL = 38,
        xloAM = 39,
        xloAN = 40,
        xloAO = 41,
        xloAP = 42,
        xloAQ = 43,
        xloAR = 44,
        xloAS = 45,
        xloAT = 46,
        xloAU = 47,
        xloAV = 48,
        xloAW = 49,
        xloAX = 50,
        xloAY = 51,
        xloAZ = 52,
        xloBA = 53,
        xloBB = 54,
        xloBC = 55,
        xloBD = 56,
        xloBE = 57,
        xloBF = 58,
        xloBG = 59,
        xloBH = 60,
        xloBI = 61,
        xloBJ = 62,
        xloBK = 63,
        xloBL = 64,
        xloBM = 65,
        xloBN = 66,
        xloBO = 67,
        xloBP = 68,
        xloBQ = 69,
        xloBR = 70,
        xloBS = 71,
        xloBT = 72,
        xloBU = 73,
        xloBV = 74,
        xloBW = 75,
        xloBX = 76,
        xloBY = 77,
        xloBZ = 78,
        xloCA = 79,
        xloCB = 80,
        xloCC = 81,
        xloCD = 82,
        xloCE = 83,
        xloCF = 84,
        xloCG = 85,
        xloCH = 86,
        xloCI = 87,
        xloCJ = 88,
        xloCK = 89,
        xloCL = 90,
        xloCM = 91,
        xloCN = 92,
        xloCO = 93,
        xloCP = 94,
        xloCQ = 95,
        xloCR = 96,
        xloCS = 97,
        xloCT = 98,
        xloCU = 99,
        xloCV = 100,
        xloCW = 101,
        xloCX = 102,
        xloCY = 103,
        xloCZ = 104,
        xloDA = 105,
        xloDB = 106,
        xloDC = 107,
        xloDD = 108,
        xloDE = 109,
        xloDF = 110,
        xloDG = 111,
        xloDH = 112,
        xloDI = 113,
        xloDJ = 114,
        xloDK = 115,
        xloDL = 116,
        xloDM = 117,
        xloDN = 118,
        xloDO = 119,
        xloDP = 120,
        xloDQ = 121,
        xloDR = 122,
        xloDS = 123,
        xloDT = 124,
        xloDU = 125,
        xloDV = 126,
        xloDW = 127,
        xloDX = 128,
        xloDY = 129,
        xloDZ = 130,
        xloEA = 131,
        xloEB = 132,
        xloEC = 133,
        xloED = 134,
        xloEE = 135,
        xloEF = 136,
        xloEG = 137,
        xloEH = 138,
        xloEI = 139,
        xloEJ = 140,
        xloEK = 141,
        xloEL = 142,
        xloEM = 143,
        xloEN = 144,
        xloEO = 145,
        xloEP = 146,
        xloEQ = 147,
        xloER = 148,
        xloES = 149,
        xloET = 150,
        xloEU = 151,
        xloEV = 152,
        xloEW = 153,
        xloEX = 154,
        xloEY = 155,
        xloEZ = 156,
        xloFA = 157,
        xloFB = 158,
        xloFC = 159,
        xloFD = 160,
        xloFE = 161,
        /// <summary>
        /// Keeps this name as declared; its value, 162, sits between FE (161) and FG (163) in the
        /// letter sequence.
        /// </summary>
        xlOff = 162,
        xloFG = 163,
        xloFH = 164,
        xloFI = 165,
        xloFJ = 166,
        xloFK = 167,
        xloFL = 168,
        xloFM = 169,
        xloFN = 170,
        xloFO = 171,
        xloFP = 172,
        xloFQ = 173,
        xloFR = 174,
        xloFS = 175,
        xloFT = 176,
        xloFU = 177,
        xloFV = 178,
        xloFW = 179,
        xloFX = 180,
        xloFY = 181,
        xloFZ = 182,
        xloGA = 183,
        xloGB = 184,
        xloGC = 185,
        xloGD = 186,
        xloGE = 187,
        xloGF = 188,
        xloGG = 189,
        xloGH = 190,
        xloGI = 191,
        xloGJ = 192,
        xloGK = 193,
        xloGL = 194,
        xloGM = 195,
        xloGN = 196,
        xloGO = 197,
        xloGP = 198,
        xloGQ = 199,
        xloGR = 200,
        xloGS = 201,
        xloGT = 202,
        xloGU = 203,
        xloGV = 204,
        xloGW = 205,
        xloGX = 206,
        xloGY = 207,
        xloGZ = 208,
        xloHA = 209,
        xloHB = 210,
        xloHC = 211,
        xloHD = 212,
        xloHE = 213,
        xloHF = 214,
        xloHG = 215,
        xloHH = 216,
        xloHI = 217,
        xloHJ = 218,
        xloHK = 219,
        xloHL = 220,
        xloHM = 221,
        xloHN = 222,
        xloHO = 223,
        xloHP = 224,
        xloHQ = 225,
        xloHR = 226,
        xloHS = 227,
        xloHT = 228,
        xloHU = 229,
        xloHV = 230,
        xloHW = 231,
        xloHX = 232,
        xloHY = 233,
        xloHZ = 234,
        xloIA = 235,
        xloIB = 236,
        xloIC = 237,
        xloID = 238,
        xloIE = 239,
        xloIF = 240,
        xloIG = 241,
        xloIH = 242,
        xloII = 243,
        xloIJ = 244,
        xloIK = 245,
        xloIL = 246,
        xloIM = 247,
        xloIN = 248,
        xloIO = 249,
        xloIP = 250,
        xloIQ = 251,
        xloIR = 252,
        xloIS = 253,
        xloIT = 254,
        xloIU = 255,
        /// <summary>
        /// Last member: I=9 and V=22 give 9×26+22=256, so the enum covers columns 1 through 256
        /// with no gaps.
        /// </summary>
        xloIV = 256,
    }

    /// <summary>
    /// Zero-based and contiguous from 0 to 3, so default(ComputeType) is addition.
    /// </summary>
    [GuidAttribute("D6DFF866-D410-4592-8B04-977C346A892C")]
    public enum ComputeType
    {
        xloAdd = 0,
        xloSubtract = 1,
        xloMultiply = 2,
        xloDivide = 3,
    }

    /// <summary>
    /// Zero-based in the order down, right, up, left. Opposite directions differ by 2 (down 0 and
    /// up 2, right 1 and left 3).
    /// </summary>
    [GuidAttribute("6F927FCF-8C33-443A-938B-89BC90C53277")]
    public enum DirectionType
    {
        xloDown = 0,
        xloRight = 1,
        xloUp = 2,
        xloLeft = 3,
    }

    /// <summary>
    /// Only two values; zero, and thus default(DisplayType), is the normal, non-transposed layout.
    /// </summary>
    [GuidAttribute("A0EACB81-87D1-4CEF-A089-A7FCC6EDA2D9")]
    public enum DisplayType
    {
        xloNormal = 0,
        xloTranspose = 1,
    }
}
