/*
 * Declares an event sink class that passes three notifications on to managed delegates, plus a set
 * of COM-tagged enumerations with fixed integer values. A call to CurrentField, CurrentColumn or
 * CurrentRow on a __WordOCX_SinkHelper checks the matching delegate field and, if it is set,
 * invokes it with the same argument by reference. The constructor only clears the three delegate
 * fields and m_dwCookie, so outside code has to assign them. Each enum carries a GuidAttribute
 * that gives it a fixed COM identity. Its members have explicit numbers, so the stored or passed
 * value depends on those numbers and not on the order of declaration.
 */
namespace Word_OCX {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ClassInterfaceType.None means COM sees this class only through the interfaces it implements,
    /// here __WordOCX, and no class interface is exposed for it.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    internal sealed class __WordOCX_SinkHelper : __WordOCX {
        
        /// <summary>
        /// Target for CurrentField. It is public and starts as null, so the event is dropped until
        /// some other code assigns a handler.
        /// </summary>
        public __WordOCX_CurrentFieldEventHandler m_CurrentFieldDelegate;
        
        /// <summary>
        /// Target for CurrentColumn. It stays null, and the column event is ignored, until a
        /// handler is assigned.
        /// </summary>
        public __WordOCX_CurrentColumnEventHandler m_CurrentColumnDelegate;
        
        /// <summary>
        /// Target for CurrentRow. It stays null, and the row event is ignored, until a handler is
        /// assigned.
        /// </summary>
        public __WordOCX_CurrentRowEventHandler m_CurrentRowDelegate;
        
        /// <summary>
        /// Set to zero by the constructor. Nothing else in this class reads or changes it, so any
        /// other value comes from code outside the class.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// The string is passed by reference, so a handler that assigns strCurrentField changes the
        /// caller's variable. When no handler is set, the method returns and the value is
        /// unchanged.
        /// </summary>
        public void CurrentField(ref string strCurrentField) {
            if ((this.m_CurrentFieldDelegate != null)) {
                this.m_CurrentFieldDelegate(ref strCurrentField);
            }
        }
        
        /// <summary>
        /// Works like CurrentField for the column number. A handler may overwrite lngCurrentColumn
        /// through the ref parameter, and the caller then sees the new value.
        /// </summary>
        public void CurrentColumn(ref int lngCurrentColumn) {
            if ((this.m_CurrentColumnDelegate != null)) {
                this.m_CurrentColumnDelegate(ref lngCurrentColumn);
            }
        }
        
        /// <summary>
        /// If the delegate is multicast, its handlers run in order. Because the parameter is ref,
        /// each handler sees the row value left by the one before it, and the caller gets the last
        /// handler's value.
        /// </summary>
        public void CurrentRow(ref int lngCurrentRow) {
            if ((this.m_CurrentRowDelegate != null)) {
                this.m_CurrentRowDelegate(ref lngCurrentRow);
            }
        }
        
        /// <summary>
        /// Internal, so only code in the same assembly can create a sink. Every instance starts
        /// with no handlers and a cookie of 0.
        /// </summary>
        internal __WordOCX_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_CurrentFieldDelegate = null;
            this.m_CurrentColumnDelegate = null;
            this.m_CurrentRowDelegate = null;
        }
    }

    /// <summary>
    /// The members cover 0 through 6 with no gaps, but they are declared out of numeric order.
    /// default(AnimationType) is 0, which is wdoAnimationNone.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("CCF11019-11A9-4ACB-A85B-6DA301ABF785")]
    public enum AnimationType {
        
        wdoAnimationBlinkingBackground = 2,
        
        wdoAnimationLasVegasLights = 1,
        
        wdoAnimationMarchingBlackAnts = 4,
        
        wdoAnimationMarchingRedAnts = 5,
        
        wdoAnimationNone = 0,
        
        wdoAnimationShimmer = 6,
        
        wdoAnimationSparkleText = 3,
    }

    [System.Runtime.InteropServices.GuidAttribute("171ACCA5-02B5-4067-87EC-44A58CC95F93")]
    public enum ChartType {
        
        /// <summary>
        /// Values are scattered and some are negative, such as -4098 and -4169, so they cannot be
        /// treated as indexes. No member equals 0, which means default(ChartType) or an unassigned
        /// field holds a value that Enum.IsDefined reports as undefined.
        /// </summary>
        wdo3DArea = -4098,
        
        wdo3DAreaStacked = 78,
        
        wdo3DAreaStacked100 = 79,
        
        wdo3DBarClustered = 60,
        
        wdo3DBarStacked = 61,
        
        wdo3DBarStacked100 = 62,
        
        wdo3DColumn = -4100,
        
        wdo3DColumnClustered = 54,
        
        wdo3DColumnStacked = 55,
        
        wdo3DColumnStacked100 = 56,
        
        wdo3DLine = -4101,
        
        wdo3DPie = -4102,
        
        wdo3DPieExploded = 70,
        
        wdoArea = 1,
        
        wdoAreaStacked = 76,
        
        wdoAreaStacked100 = 77,
        
        wdoBarClustered = 57,
        
        wdoBarOfPie = 71,
        
        wdoBarStacked = 58,
        
        wdoBarStacked100 = 59,
        
        wdoBubble = 15,
        
        wdoBubble3DEffect = 87,
        
        wdoColumnClustered = 51,
        
        wdoColumnStacked = 52,
        
        wdoColumnStacked100 = 53,
        
        wdoConeBarClustered = 102,
        
        wdoConeBarStacked = 103,
        
        wdoConeBarStacked100 = 104,
        
        wdoConeCol = 105,
        
        wdoConeColClustered = 99,
        
        wdoConeColStacked = 100,
        
        wdoConeColStacked100 = 101,
        
        wdoCylinderBarClustered = 95,
        
        wdoCylinderBarStacked = 96,
        
        wdoCylinderBarStacked100 = 97,
        
        wdoCylinderCol = 98,
        
        wdoCylinderColClustered = 92,
        
        wdoCylinderColStacked = 93,
        
        wdoCylinderColStacked100 = 94,
        
        wdoDoughnut = -4120,
        
        wdoDoughnutExploded = 80,
        
        wdoLine = 4,
        
        wdoLineMarkers = 65,
        
        wdoLineMarkersStacked = 66,
        
        wdoLineMarkersStacked100 = 67,
        
        wdoLineStacked = 63,
        
        wdoLineStacked100 = 64,
        
        wdoPie = 5,
        
        wdoPieExploded = 69,
        
        wdoPieOfPie = 68,
        
        wdoPyramidBarClustered = 109,
        
        wdoPyramidBarStacked = 110,
        
        wdoPyramidBarStacked100 = 111,
        
        wdoPyramidCol = 112,
        
        wdoPyramidColClustered = 106,
        
        wdoPyramidColStacked = 107,
        
        wdoPyramidColStacked100 = 108,
        
        wdoRadar = -4151,
        
        wdoRadarFilled = 82,
        
        wdoRadarMarkers = 81,
        
        wdoStockHLC = 88,
        
        wdoStockOHLC = 89,
        
        wdoStockVHLC = 90,
        
        wdoStockVOHLC = 91,
        
        wdoSurface = 83,
        
        wdoSurfaceTopView = 85,
        
        wdoSurfaceTopViewWireframe = 86,
        
        wdoSurfaceWireframe = 84,
        
        wdoXYScatter = -4169,
        
        wdoXYScatterLines = 74,
        
        wdoXYScatterLinesNoMarkers = 75,
        
        wdoXYScatterSmooth = 72,
        
        wdoXYScatterSmoothNoMarkers = 73,
    }

    /// <summary>
    /// wdoColorAutomatic is the only negative member. Every other value lies between 0
    /// (wdoColorBlack) and 16777215 (wdoColorWhite), and default(ColorType) is wdoColorBlack.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("7AA42914-26A7-4981-BC1B-F47005B9A8DC")]
    public enum ColorType {
        
        wdoColorAqua = 13421619,
        
        wdoColorAutomatic = -16777216,
        
        wdoColorBlack = 0,
        
        wdoColorBlue = 16711680,
        
        wdoColorBlueGray = 10053222,
        
        wdoColorBrightGreen = 65280,
        
        wdoColorBrown = 13209,
        
        wdoColorDarkBlue = 8388608,
        
        wdoColorDarkGreen = 13056,
        
        wdoColorDarkRed = 128,
        
        wdoColorDarkTeal = 6697728,
        
        wdoColorDarkYellow = 32896,
        
        wdoColorGold = 52479,
        
        wdoColorGray05 = 15987699,
        
        wdoColorGray10 = 15132390,
        
        wdoColorGray125 = 14737632,
        
        wdoColorGray15 = 14277081,
        
        wdoColorGray20 = 13421772,
        
        wdoColorGray25 = 12632256,
        
        wdoColorGray30 = 11776947,
        
        wdoColorGray35 = 10921638,
        
        wdoColorGray375 = 10526880,
        
        wdoColorGray40 = 10066329,
        
        wdoColorGray45 = 9211020,
        
        wdoColorGray50 = 8421504,
        
        wdoColorGray55 = 7566195,
        
        wdoColorGray60 = 6710886,
        
        wdoColorGray625 = 6316128,
        
        wdoColorGray65 = 5855577,
        
        wdoColorGray70 = 5000268,
        
        wdoColorGray75 = 4210752,
        
        wdoColorGray80 = 3355443,
        
        wdoColorGray85 = 2500134,
        
        wdoColorGray875 = 2105376,
        
        wdoColorGray90 = 1644825,
        
        wdoColorGray95 = 789516,
        
        wdoColorGreen = 32768,
        
        wdoColorIndigo = 10040115,
        
        wdoColorLavender = 16751052,
        
        wdoColorLightBlue = 16737843,
        
        wdoColorLightGreen = 13434828,
        
        wdoColorLightOrange = 39423,
        
        wdoColorLightTurquoise = 16777164,
        
        wdoColorLightYellow = 10092543,
        
        wdoColorLime = 52377,
        
        wdoColorOliveGreen = 13107,
        
        wdoColorOrange = 26367,
        
        wdoColorPaleBlue = 16764057,
        
        wdoColorPink = 16711935,
        
        wdoColorPlum = 6697881,
        
        wdoColorRed = 255,
        
        wdoColorRose = 13408767,
        
        wdoColorSeaGreen = 6723891,
        
        wdoColorSkyBlue = 16763904,
        
        wdoColorTan = 10079487,
        
        wdoColorTeal = 8421376,
        
        wdoColorTurquoise = 16776960,
        
        wdoColorViolet = 8388736,
        
        wdoColorWhite = 16777215,
        
        wdoColorYellow = 65535,
    }

    /// <summary>
    /// Consecutive values 0 to 3. An unset ComputeType is 0, which is wdoAdd.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D054567E-BDC6-4CE4-9FE3-C27B695296C2")]
    public enum ComputeType {
        
        wdoAdd = 0,
        
        wdoSubtract = 1,
        
        wdoMultiply = 2,
        
        wdoDivide = 3,
    }

    /// <summary>
    /// Zero is wdoEndofDoc and wdoStartofDoc is 10, so an unset InsertionPointType means the end of
    /// the document, not the start.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("431DA8CD-57C0-4CF3-B21E-CE94271758FF")]
    public enum InsertionPointType {
        
        wdoEndofDoc = 0,
        
        wdoPage = 1,
        
        wdoCurLine = 2,
        
        wdoCharacter = 3,
        
        wdoParagraph = 4,
        
        wdoCursor = 5,
        
        wdoStartOfSel = 6,
        
        wdoEndOfSel = 7,
        
        wdoSection = 8,
        
        wdoHeading = 9,
        
        wdoStartofDoc = 10,
        
        wdoDoc = 11,
    }

    /// <summary>
    /// Values run 0 to 4. An unset value is 0, which is wdoPageAlignLeft.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D7747745-A737-4A08-B188-4C11C3ACC36B")]
    public enum PageNumberAlignType {
        
        wdoPageAlignLeft = 0,
        
        wdoPageAlignCenter = 1,
        
        wdoPageAlignRight = 2,
        
        wdoPageAlignInside = 3,
        
        wdoPageAlignOutside = 4,
    }

    /// <summary>
    /// Only 0 and 1 are defined, and an unset value is wdoOrientPortrait. A cast from any other
    /// integer gives an undefined orientation.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("4B417F0B-D398-488C-982E-892AC2F109F5")]
    public enum PageOrientationType {
        
        wdoOrientPortrait = 0,
        
        wdoOrientLandscape = 1,
    }

    /// <summary>
    /// Uses the same numbers 0 to 2 as TableAlignType. A cast between the two enums keeps left,
    /// center and right matched, but they stay separate types.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("092F2044-28BB-44E2-8A7A-C1445CE756B1")]
    public enum ParagraphAlignType {
        
        wdoAlignParagraphLeft = 0,
        
        wdoAlignParagraphCenter = 1,
        
        wdoAlignParagraphRight = 2,
    }

    /// <summary>
    /// Zero is wdoAscending, so an unset sort order sorts ascending.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("4EC33149-47DB-4677-BD5D-D736BBC9C525")]
    public enum SortOrderType {
        
        wdoAscending = 0,
        
        wdoDescending = 1,
    }

    /// <summary>
    /// Values 0 to 2 for left, center and right. An unset value is left.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B19FA738-7363-4C34-B4B0-F06970F79055")]
    public enum TableAlignType {
        
        wdoTableAlignLeft = 0,
        
        wdoTableAlignCenter = 1,
        
        wdoTableAlignRight = 2,
    }

    /// <summary>
    /// The members use every integer from 0 to 42 exactly once, though not in declaration order.
    /// default(TableType) is 0, which is wdoTableFormatNone.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("67E71627-7204-4616-AC30-910AB10546CD")]
    public enum TableType {
        
        wdoTableFormat3DEffects1 = 32,
        
        wdoTableFormat3DEffects2 = 33,
        
        wdoTableFormat3DEffects3 = 34,
        
        wdoTableFormatClassic1 = 4,
        
        wdoTableFormatClassic2 = 5,
        
        wdoTableFormatClassic3 = 6,
        
        wdoTableFormatClassic4 = 7,
        
        wdoTableFormatColorful1 = 8,
        
        wdoTableFormatColorful2 = 9,
        
        wdoTableFormatColorful3 = 10,
        
        wdoTableFormatColumns1 = 11,
        
        wdoTableFormatColumns2 = 12,
        
        wdoTableFormatColumns3 = 13,
        
        wdoTableFormatColumns4 = 14,
        
        wdoTableFormatColumns5 = 15,
        
        wdoTableFormatContemporary = 35,
        
        wdoTableFormatElegant = 36,
        
        wdoTableFormatGrid1 = 16,
        
        wdoTableFormatGrid2 = 17,
        
        wdoTableFormatGrid3 = 18,
        
        wdoTableFormatGrid4 = 19,
        
        wdoTableFormatGrid5 = 20,
        
        wdoTableFormatGrid6 = 21,
        
        wdoTableFormatGrid7 = 22,
        
        wdoTableFormatGrid8 = 23,
        
        wdoTableFormatList1 = 24,
        
        wdoTableFormatList2 = 25,
        
        wdoTableFormatList3 = 26,
        
        wdoTableFormatList4 = 27,
        
        wdoTableFormatList5 = 28,
        
        wdoTableFormatList6 = 29,
        
        wdoTableFormatList7 = 30,
        
        wdoTableFormatList8 = 31,
        
        wdoTableFormatNone = 0,
        
        wdoTableFormatProfessional = 37,
        
        wdoTableFormatSimple1 = 1,
        
        wdoTableFormatSimple2 = 2,
        
        wdoTableFormatSimple3 = 3,
        
        wdoTableFormatSubtle1 = 38,
        
        wdoTableFormatSubtle2 = 39,
        
        wdoTableFormatWeb1 = 40,
        
        wdoTableFormatWeb2 = 41,
        
        wdoTableFormatWeb3 = 42,
    }
}
