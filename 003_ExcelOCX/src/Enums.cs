/*
 * Declares the enumerations in the Excel_OCX namespace, each marked with a fixed GUID so that its
 * COM identity stays the same from build to build. Some enums number their members 0, 1, 2 and so
 * on. Others use chosen signed values, many of them negative, so a member's position tells nothing
 * about its number. Several negative values appear in more than one enum. Because of that, an int
 * read back from a caller can only be matched to a member when you know which enum it belongs to.
 * No enum declares a Flags attribute.
 */
using System;
using System.Runtime.InteropServices;


namespace Excel_OCX
{
    /// <summary>
    /// GuidAttribute from System.Runtime.InteropServices fixes the identity this type gets when it
    /// is exported to a COM type library. Changing or reusing one of these GUIDs changes the type
    /// that COM clients resolve.
    /// </summary>
    [Guid("A19E70BF-D24A-4582-9216-7B351287B288")]
    public enum FillType
    {
        /// <summary>
        /// Members run from 0 to 10 with no gaps. An int from 0 to 10 therefore maps to a name,
        /// while 11 or -1 still casts without error but matches no member, so Enum.IsDefined
        /// returns false.
        /// </summary>
        xloDefault = 0,
        xloFillCopy = 1,
        xloFillSeries = 2,
        xloFillFormats = 3,
        xloFillValues = 4,
        xloFillDays = 5,
        xloFillWeekdays = 6,
        xloFillMonths = 7,
        xloFillYears = 8,
        xloLinearTrend = 9,
        xloGrowthTrend = 10,
    }

    [Guid("A7D5ED5D-FD49-48EA-8AB1-F3A4500447BD")]
    public enum FontSpecialType
    {
        /// <summary>
        /// These are plain indexes, not bit values, since 0 is itself a member. A combined value
        /// such as 1 | 2 = 3 names no member.
        /// </summary>
        xloStrikethrough = 0,
        xloSubscript = 1,
        xloSuperscript = 2,
    }

    [Guid("6005F9DD-3D91-47E1-A0BA-A0B02F9D9E00")]
    public enum FontType
    {
        /// <summary>
        /// Numerically 1 | 2 = 3 equals xloBoldItalic, but with no Flags attribute, 3 is just a
        /// separate member and is not treated as a combination.
        /// </summary>
        xloRegular = 0,
        xloBold = 1,
        xloItalic = 2,
        xloBoldItalic = 3,
    }

    [Guid("A440836C-A32C-471D-8190-9BB76C11DBED")]
    public enum FooterType
    {
        /// <summary>
        /// FooterType and HeaderType use the same numbers 0 to 2. A bare int cannot tell which of
        /// the two was meant.
        /// </summary>
        xloFooterLeft = 0,
        xloFooterCenter = 1,
        xloFooterRight = 2,
    }

    [Guid("5A0BE92F-ED35-48AB-AB79-537243225A66")]
    public enum HeaderType
    {
        xloHeaderLeft = 0,
        xloHeaderCenter = 1,
        xloHeaderRight = 2,
    }

    [Guid("D9726905-2D95-4B7A-A45E-7B1258F05E80")]
    public enum HorizontalTextType
    {
        /// <summary>
        /// Center shares -4108 with VerticalTextType.xloVAlignCenter, and several other horizontal
        /// values are negative too, so the sign alone doesn't tell the axis.
        /// </summary>
        xloHAlignCenter = -4108,
        /// <summary>
        /// These horizontal values are negative, like the matching vertical members in
        /// VerticalTextType (-4117 in both), so the number alone doesn't tell the axis.
        /// </summary>
        xloHAlignDistributed = -4117,
        /// <summary>
        /// -4130 is also VerticalTextType.xloVAlignJustify. Left (-4131) and Right (-4152) have no
        /// vertical member with the same value.
        /// </summary>
        xloHAlignJustify = -4130,
        xloHAlignLeft = -4131,
        xloHAlignRight = -4152,
        /// <summary>
        /// The positive members are declared 7, 5, 1, so they descend while the negatives come
        /// first.
        /// </summary>
        xloHAlignCenterAcrossSelection = 7,
        xloHAlignFill = 5,
        xloHAlignGeneral = 1,
    }

    [Guid("E1137990-8A22-4670-854B-8E817E8DD36E")]
    public enum InsertType
    {
        xloBefore = 0,
        xloAfter = 1,
        xloEnd = 2,
    }

    [Guid("30714FBE-B8D7-46D2-B61F-D11F134C5F4C")]
    public enum JustifyType
    {
        xloLeftJustify = 0,
        xloRightJustify = 1,
    }

    [Guid("73AC992B-D25A-422B-98CF-B22C2CA8B520")]
    public enum LineStyleType
    {
        xloContinuous = 1,
        xloDash = -4115,
        xloDashDot = 4,
        xloDashDotDot = 5,
        xloDot = -4118,
        xloDouble = -4119,
        xloLineStyleNone = -4142,
        xloSlantDashDot = 13,
    }

    [Guid("C34FBCE4-E66C-4E56-83C7-BE9FF1BB2838")]
    public enum LocationType
    {
        /// <summary>
        /// No member is 0. A default or unset LocationType field therefore holds 0, which ToString
        /// prints as "0" rather than a name.
        /// </summary>
        xloLocationAsNewSheet = 1,
        xloLocationAsObject = 2,
    }

    [Guid("284216ED-983A-4E14-868E-05C97F85BCD2")]
    public enum MacroType
    {
        /// <summary>
        /// Numbering starts at 1, so default(MacroType) matches no member.
        /// </summary>
        xloOpen = 1,
        xloClose = 2,
        xloActivate = 3,
        xloDeactivate = 4,
    }

    [Guid("3515DC11-4345-4698-81AA-9F7ABCA0FA6C")]
    public enum MarginType
    {
        /// <summary>
        /// Members are numbered 0 to 5 in alphabetical order of their names.
        /// </summary>
        xloMarginBottom = 0,
        xloMarginFooter = 1,
        xloMarginHeader = 2,
        xloMarginLeft = 3,
        xloMarginRight = 4,
        xloMarginTop = 5,
    }

    [Guid("8F533967-9A77-419D-B168-42838A511B47")]
    public enum OrientationType
    {
        xloOrientationPortrait = 0,
        xloOrientationLandscape = 1,
    }

    [Guid("517B4517-9037-42D9-A179-85AE368344BC")]
    public enum PageBreakType
    {
        /// <summary>
        /// These are 0 to 2, while XLPageBreakType uses -4105, -4135 and -4142. Converting between
        /// the two must go member by member; a cast of the number yields an undefined value.
        /// </summary>
        xloPageBreakAutomatic = 0,
        xloPageBreakManual = 1,
        xloPageBreakNone = 2,
    }

    [Guid("D01402B4-5E09-4C08-ACD9-1A028103390E")]
    public enum ParagraphAlignType
    {
        xloAlignParagraphLeft = 0,
        xloAlignParagraphCenter = 1,
        xloAlignParagraphRight = 2,
    }

    [Guid("C66E0B1B-6134-4F8A-8951-6C2D4FD3B80B")]
    public enum PasteSpecialOperation
    {
        /// <summary>
        /// Members are listed out of numeric order; Multiply (4) is declared before Subtract (3),
        /// so order of declaration means nothing.
        /// </summary>
        xloPasteSpecialOperationAdd = 2,
        xloPasteSpecialOperationDivide = 5,
        xloPasteSpecialOperationMultiply = 4,
        /// <summary>
        /// -4142 also appears as the none member of LineStyleType, PatternType, UnderlineType and
        /// XLPageBreakType.
        /// </summary>
        xloPasteSpecialOperationNone = -4142,
        xloPasteSpecialOperationSubtract = 3,
    }

    [Guid("D2FEA9E2-6A10-4CF4-AB5C-013FFBCA0C8C")]
    public enum PasteType
    {
        /// <summary>
        /// No member is 0, so default(PasteType) names nothing. xloPasteAllExceptBorders (7) is the
        /// only positive value.
        /// </summary>
        xloPasteAll = -4104,
        xloPasteAllExceptBorders = 7,
        xloPasteComments = -4144,
        xloPasteFormats = -4122,
        xloPasteFormulas = -4123,
        xloPasteValues = -4163,
    }

    [Guid("1322F041-A78A-4CCB-A70C-744BCF199938")]
    public enum PatternType
    {
        /// <summary>
        /// -4105 is also XLPageBreakType.xloXLPageBreakAutomatic.
        /// </summary>
        xloPatternAutomatic = -4105,
        xloPatternChecker = 9,
        xloPatternCrissCross = 16,
        xloPatternDown = -4121,
        xloPatternGray16 = 17,
        xloPatternGray25 = -4124,
        xloPatternGray50 = -4125,
        xloPatternGray75 = -4126,
        xloPatternGray8 = 18,
        xloPatternGrid = 15,
        xloPatternHorizontal = -4128,
        xloPatternLightDown = 13,
        xloPatternLightHorizontal = 11,
        xloPatternLightUp = 14,
        xloPatternLightVertical = 12,
        xloPatternNone = -4142,
        xloPatternSemiGray75 = 10,
        xloPatternSolid = 1,
        xloPatternUp = -4162,
        xloPatternVertical = -4166,
    }

    [Guid("4D190ED8-A5A0-4428-951D-37337FA2DBAB")]
    public enum RefreshStyle
    {
        /// <summary>
        /// Numbered 0 to 2, so the default value 0 is xloOverwriteRows.
        /// </summary>
        xloOverwriteRows = 0,
        xloInsertDeleteRows = 1,
        xloInsertRows = 2,
    }

    [Guid("1D2EC5C2-FFD6-4E89-91F3-EB62E512E6A2")]
    public enum SeriesType
    {
        /// <summary>
        /// Starts at 1, so the default 0 is neither columns nor rows.
        /// </summary>
        xloColumns = 1,
        xloRows = 2,
    }

    [Guid("EC7CEAA3-B7D0-4364-8B52-A53890983030")]
    public enum SortOrderType
    {
        xloAscending = 0,
        xloDescending = 1,
    }

    [Guid("D378D9F5-4D98-4C59-A8A7-6098C1C30C5B")]
    public enum TableAlignType
    {
        xloTableAlignLeft = 0,
        xloTableAlignCenter = 1,
        xloTableAlignRight = 2,
    }

    [Guid("D0241D12-29DA-427B-B924-1F18CA732F3C")]
    public enum TableType
    {
        /// <summary>
        /// Declared alphabetically, yet the values cover 0 to 42 with each number used exactly
        /// once. For example, Simple is 1 to 3, Classic 4 to 7, Grid 16 to 23 and Web 40 to 42.
        /// Sorting members by value gives a different order from the source.
        /// </summary>
        xloTableFormat3DEffects1 = 32,
        xloTableFormat3DEffects2 = 33,
        xloTableFormat3DEffects3 = 34,
        xloTableFormatClassic1 = 4,
        xloTableFormatClassic2 = 5,
        xloTableFormatClassic3 = 6,
        xloTableFormatClassic4 = 7,
        xloTableFormatColorful1 = 8,
        xloTableFormatColorful2 = 9,
        xloTableFormatColorful3 = 10,
        xloTableFormatColumns1 = 11,
        xloTableFormatColumns2 = 12,
        xloTableFormatColumns3 = 13,
        xloTableFormatColumns4 = 14,
        xloTableFormatColumns5 = 15,
        xloTableFormatContemporary = 35,
        xloTableFormatElegant = 36,
        xloTableFormatGrid1 = 16,
        xloTableFormatGrid2 = 17,
        xloTableFormatGrid3 = 18,
        xloTableFormatGrid4 = 19,
        xloTableFormatGrid5 = 20,
        xloTableFormatGrid6 = 21,
        xloTableFormatGrid7 = 22,
        xloTableFormatGrid8 = 23,
        xloTableFormatList1 = 24,
        xloTableFormatList2 = 25,
        xloTableFormatList3 = 26,
        xloTableFormatList4 = 27,
        xloTableFormatList5 = 28,
        xloTableFormatList6 = 29,
        xloTableFormatList7 = 30,
        xloTableFormatList8 = 31,
        xloTableFormatNone = 0,
        xloTableFormatProfessional = 37,
        xloTableFormatSimple1 = 1,
        xloTableFormatSimple2 = 2,
        xloTableFormatSimple3 = 3,
        xloTableFormatSubtle1 = 38,
        xloTableFormatSubtle2 = 39,
        xloTableFormatWeb1 = 40,
        xloTableFormatWeb2 = 41,
        xloTableFormatWeb3 = 42,
    }

    [Guid("A87919D7-7DFD-47E8-B82F-AEDB667A2582")]
    public enum TitleType
    {
        xloTitleColumn = 0,
        xloTitleRow = 1,
    }

    [Guid("D27A9C02-307F-4330-AA33-ACEB88BD06EA")]
    public enum UnderlineType
    {
        xloUnderlineStyleNone = -4142,
        xloUnderlineStyleSingle = 2,
        /// <summary>
        /// -4119 equals LineStyleType.xloDouble.
        /// </summary>
        xloUnderlineStyleDouble = -4119,
        xloUnderlineStyleSingleAccounting = 4,
        xloUnderlineStyleDoubleAccounting = 5,
    }

    [Guid("5A04DA97-273A-4C87-954A-0FF866E3BF4E")]
    public enum VerticalTextType
    {
        /// <summary>
        /// There is no 0 member, so an unset VerticalTextType names nothing.
        /// </summary>
        xloVAlignBottom = -4107,
        xloVAlignCenter = -4108,
        xloVAlignDistributed = -4117,
        xloVAlignJustify = -4130,
        xloVAlignTop = -4160,
    }

    [Guid("537FA046-E34B-4B7F-81A1-0D11BD4EB227")]
    public enum WeightType
    {
        /// <summary>
        /// Hairline, Thin and Thick are 1, 2 and 4, but Medium is -4138. Sorting weights by value
        /// therefore puts Medium first, not between Thin and Thick.
        /// </summary>
        xloHairline = 1,
        xloMedium = -4138,
        xloThick = 4,
        xloThin = 2,
    }

    [Guid("7561B6D4-AB38-4E97-A603-1EF0E85FC9F2")]
    public enum XLPageBreakType
    {
        /// <summary>
        /// Two negative values are shared elsewhere in this file: -4105 with
        /// PatternType.xloPatternAutomatic and -4142 with the none members.
        /// </summary>
        xloXLPageBreakAutomatic = -4105,
        xloXLPageBreakManual = -4135,
        xlXLPageBreakNone = -4142,
    }
}
