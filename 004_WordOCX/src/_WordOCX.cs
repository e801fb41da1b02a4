/*
 * Declares the managed view of a dual COM automation interface whose members move content between
 * documents, text and XML files, database queries, arrays, UI controls and HTML or PDF output, and
 * also cover page setup, spell checking and document housekeeping. The component implements every
 * member. The runtime marshals each call: strings become BSTRs, object arguments become VARIANTs
 * or IDispatch pointers, and each [In][Out] ref argument is copied back after the call. No member
 * sets PreserveSig, so a failing HRESULT arrives as an exception and the declared return type is
 * the retval. Late-bound callers reach members by DispId and early-bound ones by slot, so neither
 * may change.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
using VBA;

namespace Word_OCX
{
    /// <summary>
    /// Binds to the component's COM interface by this GUID. ComImport means the runtime routes
    /// every call into the component, and no managed body exists. With no InterfaceType attribute
    /// the interface counts as dual, so early-bound calls go through vtable slots that follow
    /// IDispatch in declaration order. Moving, inserting or removing a member shifts every later
    /// slot, and calls then reach the wrong method.
    /// </summary>
    [ComImport]
    [Guid("1B081330-C242-49C5-A3EF-5EBF666D9FF9")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface _WordOCX
    {
        /// <summary>
        /// Only strDocument is required. From C#, ref arguments of a ComImport interface may be
        /// passed without ref; the compiler then uses hidden temporaries and drops whatever the
        /// component writes back. Omitted passwords carry no DefaultParameterValue, so C# supplies
        /// the type's default (null for a string).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809345)]
        short CreateDocument([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDocument, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPassword, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strWritePassword);
        /// <summary>
        /// Only strXMLFile is required. An omitted strFont, intSize or intSpaceAfter takes "Times
        /// New Roman", 12 or 10 from DefaultParameterValue. The other flags and enums have no
        /// declared default and fall to the type's default in C#. Named arguments let a caller set
        /// one late flag without restating the earlier ones.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809346)]
        short XMLFileToWordTable([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strXMLFile, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// varArray is a VARIANT passed in both directions, so what the component puts there
        /// replaces the caller's value. Its rank and bounds are not fixed here, so read it through
        /// System.Array rather than casting to a typed vector.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809347)]
        short XMLFileToArray([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strXMLFile, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnIncludeHeadings);
        /// <summary>
        /// objRecd crosses as an IDispatch pointer both ways. The caller must supply a COM-visible
        /// object or null, and any pointer the component leaves is wrapped into the caller's
        /// variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809348)]
        short XMLFileToRecordset([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strXMLFile, [In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object objRecd);
        /// <summary>
        /// The one flag is optional. bool parameters on a COM interface marshal as VARIANT_BOOL, so
        /// the component sees -1 for true and 0 for false, not 1 and 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809350)]
        short EmailDocument([In] [Out] [Optional] ref bool blnSendAsAttachment);
        /// <summary>
        /// strText and strHTTP are required, in that order. The formatting tail that follows, from
        /// blnBold to lngInsertionPoint, repeats in the same order across the members that write
        /// formatted text, so a positional caller built for one fits the others.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809351)]
        short InsertHyperlink([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strText, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strHTTP, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// Identical to InsertHyperlink except that a single VARIANT array replaces the text and
        /// address pair. How the component reads rows out of that array is not declared here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809352)]
        short InsertHyperlinks([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// intLines is a 16-bit short passed by reference, so a value above 32767 cannot be
        /// expressed, and the declaration sets no lower limit. The insertion point stays optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809353)]
        short InsertBlankLines([In] [Out] ref short intLines, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// Only varArray is required. An omitted chart type becomes ChartType.wdoLine, and an
        /// omitted geometry becomes left 100, top 100, width 350 and height 200, all as shorts.
        /// Axis font size defaults to 8 and title font size to 12; blnAutoScaleFont has no declared
        /// default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809354)]
        short CreateChart([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] [DefaultParameterValue(ChartType.wdoLine)] ref ChartType lngChart, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strTitle, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strAxisTitle, [In] [Out] [Optional] [DefaultParameterValue((short)100)] ref short intLeft, [In] [Out] [Optional] [DefaultParameterValue((short)100)] ref short intTop, [In] [Out] [Optional] [DefaultParameterValue((short)350)] ref short intWidth, [In] [Out] [Optional] [DefaultParameterValue((short)200)] ref short intHeight, [In] [Out] [Optional] [DefaultParameterValue((short)8)] ref short intChartFontSize, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intChartTitleFontSize, [In] [Out] [Optional] ref bool blnAutoScaleFont);
        /// <summary>
        /// A single required path, marshalled as a BSTR in both directions. The declaration puts no
        /// constraint on its form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809355)]
        short CreateLabelsFromTextFile([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTextFile);
        /// <summary>
        /// Takes a database string and an SQL string, both required and passed verbatim as BSTRs.
        /// The text is handed to the component unchanged, with no escaping on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809356)]
        short CreateLabelsFromDatabase([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDatabase, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strSQL);
        /// <summary>
        /// The parameter list matches CreateLabelsFromDatabase exactly. Only the DispId and slot
        /// tell them apart, so choosing the wrong member compiles cleanly yet runs different
        /// component code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809357)]
        short CreateLabelsFromDatabase2([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDatabase, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strSQL);
        /// <summary>
        /// A third member with the same signature as the two before it. Keep each call bound to the
        /// member name it actually needs, because the types will not catch a swap.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809358)]
        short CreateLabelsFromDatabase3([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDatabase, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strSQL);
        /// <summary>
        /// lngPages is a required 32-bit in/out int. Pass it with ref so that a count the component
        /// stores there is seen. strDocument is optional and has no declared default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809359)]
        short NumberOfPages([In] [Out] ref int lngPages, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strDocument);
        /// <summary>
        /// The orientation enum marshals as its underlying integer, passed by reference. Numeric
        /// values not defined in PageOrientationType still compile and reach the component
        /// unchecked.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809360)]
        short SetPageOrientation([In] [Out] ref PageOrientationType lngPageOrientation);
        /// <summary>
        /// A single-precision float passed by reference. The unit is not stated in this
        /// declaration, so callers must match whatever the component expects.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809361)]
        short SetPageLeftMargin([In] [Out] ref float sngLeftMargin);
        /// <summary>
        /// The alignment enum is required and blnFirstPage is optional. The signature matches
        /// SetPageNumberInHeader, differing only in DispId and slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809362)]
        short SetPageNumberInFooter([In] [Out] ref PageNumberAlignType lngPageNumberAlign, [In] [Out] [Optional] ref bool blnFirstPage);
        /// <summary>
        /// Same shape as SetPageNumberInFooter. Mixing the two up compiles without error because
        /// the argument lists are identical.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809363)]
        short SetPageNumberInHeader([In] [Out] ref PageNumberAlignType lngPageNumberAlign, [In] [Out] [Optional] ref bool blnFirstPage);
        /// <summary>
        /// Float by reference, like the margin setters. The unit is not fixed here, and the
        /// declaration checks no range.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809364)]
        short SetPageWidth([In] [Out] ref float sngPageWidth);
        /// <summary>
        /// Mirrors SetPageWidth for height, with the same single float argument and the same
        /// caveats on units and range.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809365)]
        short SetPageHeight([In] [Out] ref float sngPageHeight);
        /// <summary>
        /// One of four margin setters that share a single float-by-reference shape. Only the member
        /// name decides which edge is set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809366)]
        short SetPageRightMargin([In] [Out] ref float sngRightMargin);
        /// <summary>
        /// Same shape as the other margin setters. A value outside what the component accepts
        /// surfaces only through the short return or an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809367)]
        short SetPageTopMargin([In] [Out] ref float sngTopMargin);
        /// <summary>
        /// Completes the margin setter group. OpenDocument also accepts margins as optional
        /// arguments for setting them at open time.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809368)]
        short SetPageBottomMargin([In] [Out] ref float sngBottomMargin);
        /// <summary>
        /// Takes no arguments. The VARIANT_BOOL result is converted to a managed bool, so -1
        /// arrives as true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809369)]
        bool IsWordUp();
        /// <summary>
        /// Returns nothing. Because PreserveSig is off, a failure still throws even though there is
        /// no retval.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809370)]
        void AboutBox();
        /// <summary>
        /// tb must be an object reachable through IDispatch. blnNoChanges and strCustomDictionary
        /// are optional; the dictionary string is passed as is, with no declared default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809371)]
        short SpellCheckTextBox([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object tb, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// The same argument pattern as SpellCheckTextBox, applied to a different control object
        /// passed through IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809372)]
        short SpellCheckRichTextBox([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object tb, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// The same three-argument pattern, with lbl as the IDispatch target. The optional flags
        /// behave as in the other spell-check members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809373)]
        short SpellCheckLabel([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object lbl, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// strText travels in both directions. If the component writes revised text into it, only a
        /// variable passed with ref sees the result; a C# call that omits ref discards it in a
        /// temporary.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809374)]
        short SpellCheckText([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strText, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// Adds blnSelectedOnly before the shared blnNoChanges and dictionary pair, so positional
        /// calls differ from SpellCheckTextBox by one slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809375)]
        short SpellCheckListBox([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object lb, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// lngStartCol is an in/out int, but lngEndCol is a plain by-value int. A value the
        /// component writes to the end column cannot come back, while a change to the start column
        /// can.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809376)]
        short SpellCheckDataGrid([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object dg, [In] [Out] [Optional] ref int lngStartCol, [Optional] [In] int lngEndCol, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// No arguments. The short retval is the only result besides a thrown exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809377)]
        short SwitchToWord();

        /// <summary>
        /// lngSortOrder is a by-value enum with no declared default, so omitting it from C# passes
        /// the enum's zero value. varArray is both the input and the place the sorted result, if
        /// any, appears.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809378)]
        short SortOneDArray([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Optional] SortOrderType lngSortOrder);
        /// <summary>
        /// strDelimiter is a by-value BSTR in the middle of a list of ref parameters, so it can be
        /// passed as a literal even from languages that insist on variables for ref. Any change the
        /// component makes to it is not returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809379)]
        short TextFileToWordTable([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTextFile, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter, [In] [Out] [Optional] ref bool blnRemoveQuotes, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// The four row and column bounds are required ints passed by reference, so C# needs
        /// variables or the omit-ref form. varWorksheet is a VARIANT and accepts any type the
        /// component can handle; the shown code sets none.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809380)]
        short ExcelToOneDArray([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strWorkbook, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varWorksheet, [In] [Out] ref int lngStartRow, [In] [Out] ref int lngStartCol, [In] [Out] ref int lngEndRow, [In] [Out] ref int lngEndCol, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnCellValue, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPassword, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strWriteResPassword);
        /// <summary>
        /// Unlike ExcelToOneDArray, the four bounds here are by-value ints, so literals work
        /// directly. The two Excel members are not interchangeable positionally in languages that
        /// distinguish ref from value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809381)]
        short ExcelToTwoDArray([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strWorkbook, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varWorksheet, [In] int lngStartRow, [In] int lngStartCol, [In] int lngEndRow, [In] int lngEndCol, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnCellValue, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPassword, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strWriteResPassword);
        /// <summary>
        /// The flag order is blnSelectedOnly, blnIncludeHeadings, blnNoChanges, then the
        /// dictionary. All are optional, with no declared defaults.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809382)]
        short SpellCheckListView([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object lv, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// cl is marshalled as the VBA Collection interface, not IDispatch, so the argument must be
        /// a VBA.Collection object. A managed collection type does not satisfy this parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809383)]
        short SpellCheckCollection([In] [MarshalAs(UnmanagedType.Interface)] [Out] ref Collection cl, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// dt crosses as IDispatch. Which dictionary object the component expects is not declared;
        /// any IDispatch-capable object type-checks.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809384)]
        short SpellCheckDictionary([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object dt, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// The same optional pair as the other control spell checks, applied to cb passed through
        /// IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809385)]
        short SpellCheckComboBox([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object cb, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// varArray is an in/out VARIANT, so corrections, if the component writes any, replace the
        /// caller's array reference when passed with ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809386)]
        short SpellCheckOneDArray([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// Identical signature to SpellCheckOneDArray. Rank is not enforced by the marshaller, so
        /// passing an array of the wrong rank is caught only inside the component.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809387)]
        short SpellCheckTwoDArray([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// Same signature as the one- and two-dimensional spell checks. The choice among the three
        /// rests entirely on the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809388)]
        short SpellCheckThreeDArray([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// The start row and column are in/out ints, while the end row and column are by-value
        /// ints. All four are optional, and an omitted int becomes 0 in C#.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809389)]
        short SpellCheckFlexGrid([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object fg, [In] [Out] [Optional] ref int lngStartRow, [In] [Out] [Optional] ref int lngStartCol, [Optional] [In] int lngEndRow, [Optional] [In] int lngEndCol, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// Shares the FlexGrid signature exactly, including the mixed ref and by-value bounds, so
        /// keep the two members bound to the right grid.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809390)]
        short SpellCheckHFlexGrid([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object fg, [In] [Out] [Optional] ref int lngStartRow, [In] [Out] [Optional] ref int lngStartCol, [Optional] [In] int lngEndRow, [Optional] [In] int lngEndCol, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// tv goes in through IDispatch and the result comes back in varArray. blnSuppressRows is
        /// optional, with no declared default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809391)]
        short TreeViewToTwoDArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object tv, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnSuppressRows);
        /// <summary>
        /// Uses the same column window as SpellCheckDataGrid, with the start column by ref and the
        /// end column by value, here over a recordset object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809393)]
        short SpellCheckRecordset([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object objRecd, [In] [Out] [Optional] ref int lngStartCol, [Optional] [In] int lngEndCol, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// The DSN and SQL strings are required, and the user ID and password are optional BSTRs.
        /// Credentials pass as plain strings through the interop layer with no handling in this
        /// declaration.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809394)]
        short SpellCheckDatabaseTable([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDSN, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strSQL, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strUserID, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPassword, [In] [Out] [Optional] ref bool blnNoChanges, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCustomDictionary);
        /// <summary>
        /// varDocument is an optional VARIANT. When it is omitted, C# passes Type.Missing for an
        /// object parameter, which the component receives as a VARIANT holding
        /// DISP_E_PARAMNOTFOUND.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809395)]
        short ActivateDocument([In] [MarshalAs(UnmanagedType.Struct)] [Out] [Optional] ref object varDocument, [In] [Out] [Optional] ref bool blnSwitchToWord);
        /// <summary>
        /// The BSTR retval is converted to a managed string. A null BSTR arrives as null, so check
        /// for null before using the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809396)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ActiveDocumentName();
        /// <summary>
        /// Same return handling as ActiveDocumentName. The declaration does not say whether the
        /// path includes a trailing separator.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809397)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ActiveDocumentPath();
        /// <summary>
        /// The optional varTemplate follows the same Type.Missing rule as ActivateDocument when it
        /// is omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809398)]
        short AddDocument([In] [MarshalAs(UnmanagedType.Struct)] [Out] [Optional] ref object varTemplate);
        /// <summary>
        /// No arguments; what it acts on is decided inside the component.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809399)]
        short CheckSpelling();
        /// <summary>
        /// Same shape as CheckSpelling, with no arguments and a short retval.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809400)]
        short CheckGrammar();
        /// <summary>
        /// cb goes out through IDispatch and the items come back in varArray as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809401)]
        short ComboBoxToOneDArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object cb, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray);
        /// <summary>
        /// lngCompute and dblNumber are both required and passed by reference. A result written
        /// into dblNumber is visible only through a variable passed with ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809402)]
        short ComputeOneDArray([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] ref ComputeType lngCompute, [In] [Out] ref double dblNumber);
        /// <summary>
        /// Identical signature to ComputeOneDArray. The member chosen, not the argument, determines
        /// how the array rank is read.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809403)]
        short ComputeThreeDArray([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] ref ComputeType lngCompute, [In] [Out] ref double dblNumber);
        /// <summary>
        /// The third compute member, with the same signature. Note that its slot comes after the
        /// three-dimensional variant.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809404)]
        short ComputeTwoDArray([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] ref ComputeType lngCompute, [In] [Out] ref double dblNumber);
        /// <summary>
        /// A single required output path as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809405)]
        short CreateHTML([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strHTMLFile);
        /// <summary>
        /// An omitted strDistiller takes the literal in its DefaultParameterValue, so the component
        /// receives a fixed name unless the caller overrides it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809406)]
        short CreatePDFUsingDistiller([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strPDFFile, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Acrobat Distiller")] ref string strDistiller);
        /// <summary>
        /// The defaults are "Courier", 10, 8.5f and 11f for font, size, width and height.
        /// intRotation and the document-property strings have no declared default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809407)]
        short CreatePDF([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strPDFFile, [In] [Out] [Optional] ref bool blnUseLineBreaks, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Courier")] ref string strFontName, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intFontSize, [In] [Out] [Optional] ref short intRotation, [In] [Out] [Optional] [DefaultParameterValue(8.5f)] ref float sngWidth, [In] [Out] [Optional] [DefaultParameterValue(11f)] ref float sngHeight, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strAuthor, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCreator, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strKeywords, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strSubject, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strTitle);
        /// <summary>
        /// Same option tail as CreatePDF. The text file path comes before the PDF path, so swapping
        /// the first two strings compiles but reverses the roles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809408)]
        short CreatePDFFromFile([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTextFile, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strPDFFile, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Courier")] ref string strFontName, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intFontSize, [In] [Out] [Optional] ref short intRotation, [In] [Out] [Optional] [DefaultParameterValue(8.5f)] ref float sngWidth, [In] [Out] [Optional] [DefaultParameterValue(11f)] ref float sngHeight, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strAuthor, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strCreator, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strKeywords, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strSubject, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strTitle);
        /// <summary>
        /// The result goes into varArray, which sits between the query strings and the optional
        /// credentials. Positional callers must keep that order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809409)]
        short DatabaseTableToArray([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDSN, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strSQL, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strUserID, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPassword, [In] [Out] [Optional] ref bool blnIncludeHeadings);
        /// <summary>
        /// Takes text rather than a file or source object, followed by the shared table-formatting
        /// tail that ends with lngInsertionPoint.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809410)]
        short TextToWordTable([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strText, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// DSN, SQL, the optional credentials and blnIncludeHeadings come first, then the same
        /// table options as TextToWordTable in the same order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809411)]
        short DatabaseTableToWordTable([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDSN, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strSQL, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strUserID, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPassword, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// strDelimiter is a by-value BSTR placed between blnIncludeHeadings and blnQuotes. It is
        /// optional, and C# passes null when it is omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809412)]
        short RecordsetToTextFile([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object objRecd, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTextFile, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter, [In] [Out] [Optional] ref bool blnQuotes);
        /// <summary>
        /// objRecd goes through IDispatch, and the array comes back in varArray.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809413)]
        short RecordsetToArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object objRecd, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnIncludeHeadings);
        /// <summary>
        /// Same tail as DatabaseTableToWordTable, beginning at blnIncludeHeadings, with a recordset
        /// object instead of DSN and SQL.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809414)]
        short RecordsetToWordTable([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object objRecd, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// Three required strings (DSN, SQL, output path) come before the optional credentials.
        /// strDelimiter is again by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809415)]
        short DatabaseTableToTextFile([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDSN, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strSQL, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTextFile, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strUserID, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPassword, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter, [In] [Out] [Optional] ref bool blnQuotes);
        /// <summary>
        /// dg through IDispatch, and the result comes back in varArray. blnIncludeHeadings is
        /// optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809416)]
        short DataGridToArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object dg, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnIncludeHeadings);
        /// <summary>
        /// The grid version of the shared table writer; its parameters after dg match
        /// RecordsetToWordTable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809417)]
        short DataGridToWordTable([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object dg, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// Every argument is optional, so a bare call uses "Times New Roman", 12 and 10 for font,
        /// size and spacing, with C# defaults for the rest.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809418)]
        short ClipboardTextToWord([In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// All three arguments are optional. varDocument follows the VARIANT missing-argument rule,
        /// and strFormCaption has no declared default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809419)]
        short PrintPreviewDocument([In] [MarshalAs(UnmanagedType.Struct)] [Out] [Optional] ref object varDocument, [In] [Out] [Optional] ref bool blnSwitchToWord, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strFormCaption);
        /// <summary>
        /// Same signature as PrintPreviewDocument, so the two are distinguished only by name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809420)]
        short PrintDocument([In] [MarshalAs(UnmanagedType.Struct)] [Out] [Optional] ref object varDocument, [In] [Out] [Optional] ref bool blnSwitchToWord, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strFormCaption);
        /// <summary>
        /// Every argument is optional, including strDocument. The layout floats, from sngTopMargin
        /// to sngPageWidth, appear here in an order different from the separate page setters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809421)]
        short OpenDocument([In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strDocument, [In] [Out] [Optional] ref bool blnSwitchToWord, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPassword, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strWriteResPassword, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strFormCaption, [In] [Out] [Optional] ref bool blnHideWord, [In] [Out] [Optional] ref PageOrientationType lngPageOrientation, [In] [Out] [Optional] ref float sngTopMargin, [In] [Out] [Optional] ref float sngLeftMargin, [In] [Out] [Optional] ref float sngRightMargin, [In] [Out] [Optional] ref float sngBottomMargin, [In] [Out] [Optional] ref float sngPageHeight, [In] [Out] [Optional] ref float sngPageWidth);
        /// <summary>
        /// No arguments. It pairs with UnhideWord, and the declaration enforces no order between
        /// them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809422)]
        short HideWord();
        /// <summary>
        /// The counterpart to HideWord, with no arguments and a short retval.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809423)]
        short UnhideWord();
        /// <summary>
        /// tv goes through IDispatch and is not returned as a new object. blnExpandAll is optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809424)]
        short XMLFileToTreeView([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strXMLFile, [In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object tv, [In] [Out] [Optional] ref bool blnExpandAll);
        
        /// <summary>
        /// Returns a 32-bit int directly as the retval, not a short status.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809426)]
        int DocumentCount();
        /// <summary>
        /// The remote host, remote directory, local file and remote file are required, in that
        /// order, with the local path before the remote one. The username and password are optional
        /// BSTRs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809427)]
        short DownloadFile([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object inet, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strRemoteHost, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strRemoteDirectory, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strLocalFile, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strRemoteFile, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strUsername, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strUserPassword);
        /// <summary>
        /// Returns a BSTR, not a bool, so test the string's content rather than treating the call
        /// as a yes or no check. A null BSTR becomes null.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809428)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string IsWordAvailable();
        /// <summary>
        /// The parameter list is identical to DownloadFile. A positional mix-up between the two
        /// compiles, so call each by its name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809429)]
        short UploadFile([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object inet, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strRemoteHost, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strRemoteDirectory, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strLocalFile, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strRemoteFile, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strUsername, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strUserPassword);
        /// <summary>
        /// blnSave is required and passed by reference. The member returns nothing, so failures
        /// show only as exceptions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809430)]
        void CloseWord([In] [Out] ref bool blnSave);
        /// <summary>
        /// Same argument as CloseWord, but this member returns a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809431)]
        short CloseDocument([In] [Out] ref bool blnSave);
        /// <summary>
        /// strDelimiter is a required ref BSTR here, unlike the by-value delimiters elsewhere. cl
        /// must be a VBA.Collection, and strEndOfDataChar is optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809432)]
        short CollectionToWord([In] [MarshalAs(UnmanagedType.Interface)] [Out] ref Collection cl, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDelimiter, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// The collection crosses as the VBA Collection interface, and the array comes back as a
        /// VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809433)]
        short CollectionToOneDArray([In] [MarshalAs(UnmanagedType.Interface)] [Out] ref Collection cl, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray);
        /// <summary>
        /// The order is delimiter, end-of-data string, then blnSelectedOnly, followed by the shared
        /// text-formatting tail.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809434)]
        short ComboBoxToWord([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object cb, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDelimiter, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// The formatting tail begins right after lbl, with no delimiter arguments, the same layout
        /// as TextBoxToWord.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809435)]
        short LabelToWord([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object lbl, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// strDelimiter is by value and optional; blnRemoveQuotes follows it as an optional ref
        /// flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809436)]
        short TextFileToArray([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTextFile, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter, [In] [Out] [Optional] ref bool blnRemoveQuotes);
        /// <summary>
        /// Two required arguments: the path, and varArray to receive the result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809437)]
        short TextFileToOneDArray([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTextFile, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray);
        /// <summary>
        /// tb through IDispatch and varArray as the output VARIANT, with no options.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809438)]
        short TextBoxToOneDArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object tb, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray);
        /// <summary>
        /// Same parameter list as LabelToWord, with tb in place of lbl.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809439)]
        short TextBoxToWord([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object tb, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// Same layout as TextBoxToWord. The two differ only in which member the component runs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809440)]
        short MaskedTextBoxToWord([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object tb, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// All three strings are optional, so a bare call leaves the document path and both
        /// passwords to the calling language's defaults.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809441)]
        short SaveDocument([In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strDocument, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPassword, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strWritePassword);
        /// <summary>
        /// Matches TextBoxToOneDArray in shape, with tb passed through IDispatch.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809442)]
        short RichTextBoxToOneDArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object tb, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray);
        /// <summary>
        /// Same formatting tail as TextBoxToWord, with no delimiter arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809443)]
        short RichTextBoxToWord([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object tb, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// Follows ComboBoxToWord's order, with blnSelectedOnly after strEndOfDataChar.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809444)]
        short ListBoxToWord([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object lb, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDelimiter, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// blnSelectedOnly is optional; when it is omitted from C# it arrives as false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809445)]
        short ListBoxToOneDArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object lb, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnSelectedOnly);
        /// <summary>
        /// Two optional flags follow varArray: blnSelectedOnly, then blnIncludeHeadings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809446)]
        short ListViewToArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object lv, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnIncludeHeadings);
        /// <summary>
        /// The two selection flags precede the shared table-formatting tail, which starts at
        /// lngTableType.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809447)]
        short ListViewToWordTable([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object lv, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// Reads from a required path, then takes the shared text-formatting tail with no delimiter
        /// arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809448)]
        short TextFileToWord([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTextFile, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// The array version of TextToWord, with varArray where the text string would be.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809449)]
        short OneDArrayToWord([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// The table tail starts immediately after varArray, with no heading flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809450)]
        short OneDArrayToWordTable([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// Defaults: lngTableAlign is wdoTableAlignCenter, intWidthPct is 100 and lngTableCellAlign
        /// is wdoTableAlignRight. The other page and table options have no declared default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809451)]
        short OneDArrayToHTMLFile([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strHTMLFile, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPageHeading, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPageTitle, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPageBackground, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPageBackgroundColor, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignCenter)] ref TableAlignType lngTableAlign, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBackground, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBackgroundColor, [In] [Out] [Optional] ref short intBorder, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBorderColor, [In] [Out] [Optional] ref short intCellSpacing, [In] [Out] [Optional] ref short intCellPadding, [In] [Out] [Optional] [DefaultParameterValue((short)100)] ref short intWidthPct, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignRight)] ref TableAlignType lngTableCellAlign, [In] [Out] [Optional] ref bool blnWrapCellData, [In] [Out] [Optional] ref bool blnBoldFirstRow);
        /// <summary>
        /// strTable is required and in/out. Markup the component writes there is seen only through
        /// a variable passed with ref. The table options match OneDArrayToHTMLFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809452)]
        short OneDArrayToHTMLTable([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTable, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignCenter)] ref TableAlignType lngTableAlign, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBackground, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBackgroundColor, [In] [Out] [Optional] ref short intBorder, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBorderColor, [In] [Out] [Optional] ref short intCellSpacing, [In] [Out] [Optional] ref short intCellPadding, [In] [Out] [Optional] [DefaultParameterValue((short)100)] ref short intWidthPct, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignRight)] ref TableAlignType lngTableCellAlign, [In] [Out] [Optional] ref bool blnWrapCellData, [In] [Out] [Optional] ref bool blnBoldFirstRow);
        /// <summary>
        /// varArray comes in and dt is the IDispatch target. The declaration does not say how
        /// columns map to keys and values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809453)]
        short TwoDArrayToDictionary([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object dt);
        /// <summary>
        /// cl crosses as the VBA Collection interface, so a managed collection cannot stand in for
        /// it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809454)]
        short TwoDArrayToCollection([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.Interface)] [Out] ref Collection cl);
        /// <summary>
        /// Adds blnBoldFirstColumn after blnBoldFirstRow, relative to OneDArrayToHTMLTable. The
        /// other defaults are the same.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809455)]
        short TwoDArrayToHTMLTable([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTable, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignCenter)] ref TableAlignType lngTableAlign, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBackground, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBackgroundColor, [In] [Out] [Optional] ref short intBorder, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBorderColor, [In] [Out] [Optional] ref short intCellSpacing, [In] [Out] [Optional] ref short intCellPadding, [In] [Out] [Optional] [DefaultParameterValue((short)100)] ref short intWidthPct, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignRight)] ref TableAlignType lngTableCellAlign, [In] [Out] [Optional] ref bool blnWrapCellData, [In] [Out] [Optional] ref bool blnBoldFirstRow, [In] [Out] [Optional] ref bool blnBoldFirstColumn);
        /// <summary>
        /// varSelectItems is an optional VARIANT and follows the Type.Missing rule when it is
        /// omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809456)]
        short TwoDArrayToListView([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object lv, [In] [MarshalAs(UnmanagedType.Struct)] [Out] [Optional] ref object varSelectItems);
        /// <summary>
        /// Same tail as TwoDArrayToHTMLTable, with the output path and four page-level strings
        /// inserted before lngTableAlign.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809457)]
        short TwoDArrayToHTMLFile([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strHTMLFile, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPageHeading, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPageTitle, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPageBackground, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strPageBackgroundColor, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignCenter)] ref TableAlignType lngTableAlign, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBackground, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBackgroundColor, [In] [Out] [Optional] ref short intBorder, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strBorderColor, [In] [Out] [Optional] ref short intCellSpacing, [In] [Out] [Optional] ref short intCellPadding, [In] [Out] [Optional] [DefaultParameterValue((short)100)] ref short intWidthPct, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignRight)] ref TableAlignType lngTableCellAlign, [In] [Out] [Optional] ref bool blnWrapCellData, [In] [Out] [Optional] ref bool blnBoldFirstRow, [In] [Out] [Optional] ref bool blnBoldFirstColumn);
        /// <summary>
        /// Two required arguments, the array and fg, with no options.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809458)]
        short TwoDArrayToFlexGrid([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object fg);
        /// <summary>
        /// The two-dimensional version of OneDArrayToWordTable, with an identical option tail.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809459)]
        short TwoDArrayToWordTable([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// The plain-string writer. Its tail matches the other formatted-text members from blnBold
        /// onward.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809460)]
        short TextToWord([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strText, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// Four required ref arguments. strText is both where output lands and an input, so pass a
        /// variable with ref to read it back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809461)]
        short TwoDArrayToText([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strText, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDelimiter, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strEndOfRowChar, [In] [Out] [Optional] ref bool blnQuotes);
        /// <summary>
        /// strDelimiter is by value and optional, while blnQuotes stays an optional ref flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809462)]
        short TwoDArrayToTextFile([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTextFile, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter, [In] [Out] [Optional] ref bool blnQuotes);
        /// <summary>
        /// Mirrors XMLFileToTreeView's trailing blnExpandAll, with the array as source.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809463)]
        short TwoDArrayToTreeView([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object tv, [In] [Out] [Optional] ref bool blnExpandAll);
        /// <summary>
        /// The path is required and blnQuotes is optional. There is no delimiter argument here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809464)]
        short OneDArrayToTextFile([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTextFile, [In] [Out] [Optional] ref bool blnQuotes);
        /// <summary>
        /// strEndOfRowChar is required, while strEndOfArrayChar and blnQuotes are optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809465)]
        short OneDArrayToText([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strText, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strEndOfRowChar, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strEndOfArrayChar, [In] [Out] [Optional] ref bool blnQuotes);
        /// <summary>
        /// dt goes in through IDispatch, and blnIncludeKeys is optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809466)]
        short DictionaryToArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object dt, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnIncludeKeys);
        /// <summary>
        /// The order is strDelimiter, then blnIncludeKeys, then strEndOfDataChar, before the shared
        /// formatting tail.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809467)]
        short DictionaryToWord([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object dt, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDelimiter, [In] [Out] [Optional] ref bool blnIncludeKeys, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// dlb through IDispatch and varArray as output, with no options.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809468)]
        short DirListBoxToOneDArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object dlb, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray);
        /// <summary>
        /// Delimiter, end-of-data string, then the shared formatting tail, without a selection
        /// flag.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809469)]
        short DirListBoxToWord([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object dlb, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDelimiter, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// Same parameter list as DirListBoxToWord, so the two are told apart only by name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809470)]
        short DriveListBoxToWord([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object dlb, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDelimiter, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// The same shape as DirListBoxToOneDArray.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809471)]
        short DriveListBoxToOneDArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object dlb, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray);
        /// <summary>
        /// Here blnSelectedOnly comes before strEndOfDataChar, the reverse of ComboBoxToWord and
        /// ListBoxToWord, so positional calls cannot be copied between them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809473)]
        short FileListBoxToWord([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object flb, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strDelimiter, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// blnSelectedOnly is optional and in/out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809474)]
        short FileListBoxToOneDArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object flb, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref bool blnSelectedOnly);
        /// <summary>
        /// Both strings are required and in/out; the two matching flags are optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809475)]
        short FindInDocumentAndReplace([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strTextToFind, [In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strReplaceWithText, [In] [Out] [Optional] ref bool blnMatchCase, [In] [Out] [Optional] ref bool blnMatchWholeWord);
        /// <summary>
        /// The start row and column are in/out ints. The end row is a by-value int and the end
        /// column is a by-value short, so the two ends take different integer widths.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809476)]
        short FlexGridToArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object fg, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref int lngStartRow, [In] [Out] [Optional] ref int lngStartCol, [Optional] [In] int lngEndRow, [Optional] [In] short lngEndCol);
        /// <summary>
        /// objWordApp is an in/out IDispatch. Pass a variable with ref to receive the pointer the
        /// component stores.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809477)]
        short GetWordObject([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object objWordApp);
        /// <summary>
        /// Same pattern as GetWordObject, returning an IDispatch through the ref argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809478)]
        short GetDocumentObject([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object objWordDocument);
        /// <summary>
        /// The names, if any, arrive in varArray as a VARIANT and should be read through
        /// System.Array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809479)]
        short GetDocumentNames([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray);
        /// <summary>
        /// Same bounds layout as FlexGridToArray, including the by-value short end column.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809480)]
        short HFlexGridToArray([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object fg, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Out] [Optional] ref int lngStartRow, [In] [Out] [Optional] ref int lngStartCol, [Optional] [In] int lngEndRow, [Optional] [In] short lngEndCol);
        /// <summary>
        /// The grid bounds, with the starts by ref and the ends by value, precede the shared
        /// table-formatting tail.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809481)]
        short FlexGridToWordTable([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object fg, [In] [Out] [Optional] ref int lngStartRow, [In] [Out] [Optional] ref int lngStartCol, [Optional] [In] int lngEndRow, [Optional] [In] int lngEndCol, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// Identical to FlexGridToWordTable in signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809482)]
        short HFlexGridToWordTable([In] [MarshalAs(UnmanagedType.IDispatch)] [Out] ref object fg, [In] [Out] [Optional] ref int lngStartRow, [In] [Out] [Optional] ref int lngStartCol, [Optional] [In] int lngEndRow, [Optional] [In] int lngEndCol, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [MarshalAs(UnmanagedType.BStr)] [Out] [Optional] [DefaultParameterValue("Times New Roman")] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)12)] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)10)] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        /// <summary>
        /// The four position and size floats are optional. Omitted, each arrives as 0 from C#,
        /// since none has a declared default.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809483)]
        short InsertPicture([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strFile, [In] [Out] [Optional] ref float sngLeft, [In] [Out] [Optional] ref float sngTop, [In] [Out] [Optional] ref float sngWidth, [In] [Out] [Optional] ref float sngHeight);
        /// <summary>
        /// No arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809484)]
        short InsertPageBreak();
        /// <summary>
        /// Same signature as InsertPicture. The difference between the two lies in the component,
        /// not in the arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809485)]
        short InsertLinkedPicture([In] [MarshalAs(UnmanagedType.BStr)] [Out] ref string strFile, [In] [Out] [Optional] ref float sngLeft, [In] [Out] [Optional] ref float sngTop, [In] [Out] [Optional] ref float sngWidth, [In] [Out] [Optional] ref float sngHeight);

        /// <summary>
        /// strText is a by-value BSTR, so a literal can be passed directly and any change the
        /// component makes to it is not returned. strDelimiter is optional and also by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809486)]
        short MultiLineTextToOneDArray([In] [MarshalAs(UnmanagedType.BStr)] string strText, [In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object varArray, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter);

        /// <summary>
        /// SortOrder is a managed object[] passed by reference. With no MarshalAs it travels as a
        /// SAFEARRAY of VARIANT, and a replacement array the component returns overwrites the
        /// caller's reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809508)]
        short SortTwoDArray([In] [MarshalAs(UnmanagedType.Struct)] [Out] ref object arrArray, [In] [Out] ref object[] SortOrder);
    }
}
