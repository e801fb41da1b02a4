/*
 * Declares a COM-imported, licensed control class whose members have no managed bodies: the
 * runtime sends each call through COM to the object created from the class GUID, and the control's
 * result comes back unchanged by this class. Arguments cross the boundary in a few marshaled
 * shapes. Strings go as BSTRs, arrays and loose values go as VARIANTs (UnmanagedType.Struct on
 * object), and host-side objects go as IDispatch or VBA.Collection interface pointers. Most
 * parameters are both [In] and [Out] by reference, so the caller's variables may hold different
 * values after a call. All state lives in the COM object, not in this class, which keeps no
 * fields.
 */
namespace Word_OCX {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using VBA;
    
    
    /// <summary>
    /// ComImport with this GUID makes `new WordOCXClass()` create the COM object registered under
    /// that CLSID rather than a managed instance, so the GUID must stay as it is or creation binds
    /// elsewhere or fails. ClassInterfaceType.None exposes no class interface; COM clients reach
    /// members only through the implemented interfaces. ComSourceInterfaces lists the event
    /// interface as a null-separated list ending in two null characters. FLicensed marks the
    /// coclass as needing a license when it is created, and FControl marks it as a control.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("819E0DDB-B271-47A1-ADC6-912F7CDCEF96")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComSourceInterfacesAttribute("Word_OCX.__WordOCX\0\0")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
    public class WordOCXClass : _WordOCX, WordOCX, __WordOCX_Event {
        
        /// <summary>
        /// InternalCall on a ComImport class means there is no managed body: the call is dispatched
        /// to the COM object and the short it returns is handed straight back. strDocument is
        /// required, and both password strings are optional. All three are BSTRs passed by
        /// reference, so the control is able to write new text back into the caller's variables.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809345)]
        public virtual extern short CreateDocument([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDocument, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPassword, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strWritePassword);
        
        /// <summary>
        /// Only strXMLFile is required. A caller that omits the others gets the
        /// DefaultParameterValue values where one is declared: the font-name string, size 12 and
        /// space-after 10. The flags and enum values carry no declared default here. The run of
        /// table options from lngTableType through lngInsertionPoint recurs in the same order in
        /// every ...ToWordTable method, so one set of variables can be reused across them.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809346)]
        public virtual extern short XMLFileToWordTable([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strXMLFile, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// varArray is a VARIANT passed by reference, so the control can place a whole new array
        /// into it. After the call the caller reads the data from this variable; the short return
        /// value does not carry it. blnIncludeHeadings is optional and has no declared default.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809347)]
        public virtual extern short XMLFileToArray([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strXMLFile, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnIncludeHeadings);
        
        /// <summary>
        /// objRecd crosses as an IDispatch pointer, so the control works with it through late-bound
        /// calls. Because the parameter is by reference, the variable may point to a different
        /// object when the call returns.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809348)]
        public virtual extern short XMLFileToRecordset([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strXMLFile, [In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object objRecd);
        
        /// <summary>
        /// The one optional flag is the only argument, so there is no document parameter to name
        /// what is acted on. From here on the DispIds are not contiguous; 1610809349 is skipped,
        /// for example. Each value must stay exactly as declared because late-bound callers invoke
        /// by number.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809350)]
        public virtual extern short EmailDocument([In] [Out] [Optional] ref bool blnSendAsAttachment);
        
        /// <summary>
        /// strText and strHTTP are required. The remaining parameters follow the character-format
        /// list shared by the ...ToWord methods: bold, font, size, space-after, alignment, color,
        /// italic, underline, animation, emboss, engrave, shadow, strike-through, then
        /// lngInsertionPoint. Defaults are declared only for font name, size 12 and space-after 10.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809351)]
        public virtual extern short InsertHyperlink([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strText, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strHTTP, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// Same formatting list as InsertHyperlink, but the text and addresses arrive together in
        /// one VARIANT array instead of two strings. This declaration does not fix the array's
        /// layout; that is up to the control.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809352)]
        public virtual extern short InsertHyperlinks([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// intLines is a 16-bit short, so the count must lie between -32768 and 32767. A value such
        /// as 40000 cannot be passed without overflowing the conversion to short.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809353)]
        public virtual extern short InsertBlankLines([In] [Out] ref short intLines, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// Defaults declared here are chart type wdoLine, left 100, top 100, width 350, height 200,
        /// chart font 8 and title font 12. Passing only varArray therefore requests a 350 by 200
        /// line chart placed at 100,100. The two title strings and blnAutoScaleFont have no
        /// declared default.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809354)]
        public virtual extern short CreateChart([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] [DefaultParameterValue(ChartType.wdoLine)] ref ChartType lngChart, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strTitle, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strAxisTitle, [In] [Out] [Optional] [DefaultParameterValue((short)(100))] ref short intLeft, [In] [Out] [Optional] [DefaultParameterValue((short)(100))] ref short intTop, [In] [Out] [Optional] [DefaultParameterValue((short)(350))] ref short intWidth, [In] [Out] [Optional] [DefaultParameterValue((short)(200))] ref short intHeight, [In] [Out] [Optional] [DefaultParameterValue((short)(8))] ref short intChartFontSize, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intChartTitleFontSize, [In] [Out] [Optional] ref bool blnAutoScaleFont);
        
        /// <summary>
        /// The single required argument is the text-file path as a by-reference BSTR. No formatting
        /// options are offered, unlike the ...ToWord methods.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809355)]
        public virtual extern short CreateLabelsFromTextFile([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTextFile);
        
        /// <summary>
        /// This method and the two after it share one parameter list: a database string and a SQL
        /// string, both required BSTRs by reference. At this boundary they differ only in name and
        /// DispId, so any difference in behavior comes from the control.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809356)]
        public virtual extern short CreateLabelsFromDatabase([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDatabase, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strSQL);
        
        /// <summary>
        /// Parameter list identical to CreateLabelsFromDatabase; a late-bound caller reaches this
        /// variant through its own DispId.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809357)]
        public virtual extern short CreateLabelsFromDatabase2([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDatabase, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strSQL);
        
        /// <summary>
        /// Third member of the same signature group; both strings are required and may be rewritten
        /// on return.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809358)]
        public virtual extern short CreateLabelsFromDatabase3([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDatabase, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strSQL);
        
        /// <summary>
        /// The page count comes back through lngPages, a 32-bit int passed by reference, while the
        /// short return carries the call's own result. strDocument is optional, so it can be left
        /// out.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809359)]
        public virtual extern short NumberOfPages([In] [Out] ref int lngPages, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strDocument);
        
        /// <summary>
        /// The enum crosses as its underlying integer value, so any PageOrientationType value the
        /// caller casts in is passed through without checking on the managed side.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809360)]
        public virtual extern short SetPageOrientation([In] [Out] ref PageOrientationType lngPageOrientation);
        
        /// <summary>
        /// Margins and page sizes in this group are single-precision floats passed by reference.
        /// The unit is not set by this declaration, so callers must use whatever the control
        /// expects.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809361)]
        public virtual extern short SetPageLeftMargin([In] [Out] ref float sngLeftMargin);
        
        /// <summary>
        /// lngPageNumberAlign is required. blnFirstPage is optional with no declared default, and
        /// it is the only difference in shape from a bare alignment call.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809362)]
        public virtual extern short SetPageNumberInFooter([In] [Out] ref PageNumberAlignType lngPageNumberAlign, [In] [Out] [Optional] ref bool blnFirstPage);
        
        /// <summary>
        /// Same two parameters, in the same order, as SetPageNumberInFooter; only the name and
        /// DispId differ here.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809363)]
        public virtual extern short SetPageNumberInHeader([In] [Out] ref PageNumberAlignType lngPageNumberAlign, [In] [Out] [Optional] ref bool blnFirstPage);
        
        /// <summary>
        /// Single float argument by reference; the control may write a value back into it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809364)]
        public virtual extern short SetPageWidth([In] [Out] ref float sngPageWidth);
        
        /// <summary>
        /// Counterpart of SetPageWidth with the same float-by-reference shape.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809365)]
        public virtual extern short SetPageHeight([In] [Out] ref float sngPageHeight);
        
        /// <summary>
        /// Follows the same shape as SetPageLeftMargin.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809366)]
        public virtual extern short SetPageRightMargin([In] [Out] ref float sngRightMargin);
        
        /// <summary>
        /// Follows the same shape as SetPageLeftMargin.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809367)]
        public virtual extern short SetPageTopMargin([In] [Out] ref float sngTopMargin);
        
        /// <summary>
        /// Follows the same shape as SetPageLeftMargin.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809368)]
        public virtual extern short SetPageBottomMargin([In] [Out] ref float sngBottomMargin);
        
        /// <summary>
        /// Unlike most members, this returns a bool directly instead of a short result, and it
        /// takes no arguments.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809369)]
        public virtual extern bool IsWordUp();
        
        /// <summary>
        /// Returns void, so there is no result to check after the call.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809370)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// tb is sent as an IDispatch pointer. blnNoChanges and strCustomDictionary form the
        /// optional tail shared by every SpellCheck... method in this class, so a caller can pass
        /// the same pair to each of them.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809371)]
        public virtual extern short SpellCheckTextBox([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object tb, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// Same parameter shape as SpellCheckTextBox; only the name and DispId separate the two at
        /// this boundary.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809372)]
        public virtual extern short SpellCheckRichTextBox([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object tb, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// lbl goes as IDispatch, followed by the shared optional pair of blnNoChanges and
        /// strCustomDictionary.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809373)]
        public virtual extern short SpellCheckLabel([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object lbl, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// The text is a BSTR passed by reference rather than a control object, so the call can
        /// hand back a changed string in the same variable.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809374)]
        public virtual extern short SpellCheckText([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strText, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// blnSelectedOnly comes before blnNoChanges. Callers passing arguments by position must
        /// keep that order, or a selection flag would be read as the no-changes flag.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809375)]
        public virtual extern short SpellCheckListBox([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object lb, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// lngStartCol is by reference, but lngEndCol is [In] by value. The end column is never
        /// written back to the caller, while the start column may be.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809376)]
        public virtual extern short SpellCheckDataGrid([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object dg, [In] [Out] [Optional] ref int lngStartCol, [In] [Optional] int lngEndCol, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// Takes no arguments and returns a short result.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809377)]
        public virtual extern short SwitchToWord();
        
        /// <summary>
        /// The array VARIANT is by reference, but lngSortOrder is [In] by value, so the sort order
        /// goes in without any way to come back.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809378)]
        public virtual extern short SortOneDArray([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Optional] SortOrderType lngSortOrder);
        
        /// <summary>
        /// strDelimiter is the only string here passed by value with [In] alone; it is optional
        /// with no declared default. Everything after blnRemoveQuotes follows the shared
        /// ...ToWordTable option list.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809379)]
        public virtual extern short TextFileToWordTable([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTextFile, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter, [In] [Out] [Optional] ref bool blnRemoveQuotes, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// varWorksheet is a VARIANT rather than a string, so its type is not fixed at the
        /// boundary. The four range bounds are ints by reference, so the control may adjust them,
        /// and the data comes back in varArray. Both passwords are optional.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809380)]
        public virtual extern short ExcelToOneDArray([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strWorkbook, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varWorksheet, [In] [Out] ref int lngStartRow, [In] [Out] ref int lngStartCol, [In] [Out] ref int lngEndRow, [In] [Out] ref int lngEndCol, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnCellValue, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPassword, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strWriteResPassword);
        
        /// <summary>
        /// Unlike ExcelToOneDArray, the four range bounds here are [In] by value. If the same
        /// variables are passed to both methods, only the one-dimensional call could change them.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809381)]
        public virtual extern short ExcelToTwoDArray([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strWorkbook, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varWorksheet, [In] int lngStartRow, [In] int lngStartCol, [In] int lngEndRow, [In] int lngEndCol, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnCellValue, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPassword, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strWriteResPassword);
        
        /// <summary>
        /// The order is blnSelectedOnly, then blnIncludeHeadings, then blnNoChanges, then the
        /// dictionary. All four are optional, so positional callers must respect that sequence.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809382)]
        public virtual extern short SpellCheckListView([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object lv, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// cl is marshaled as a VBA.Collection interface pointer, not as IDispatch, so the argument
        /// must be a VBA.Collection COM object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809383)]
        public virtual extern short SpellCheckCollection([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection cl, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// dt is passed as IDispatch, followed by the shared optional spell-check pair.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809384)]
        public virtual extern short SpellCheckDictionary([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object dt, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// cb is passed as IDispatch, followed by the shared optional spell-check pair.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809385)]
        public virtual extern short SpellCheckComboBox([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object cb, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// varArray is a VARIANT by reference, so corrected values can come back inside the same
        /// array variable.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809386)]
        public virtual extern short SpellCheckOneDArray([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// Same shape as SpellCheckOneDArray; the array's rank is not checked by this declaration.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809387)]
        public virtual extern short SpellCheckTwoDArray([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// Same shape as SpellCheckOneDArray; only the name and DispId mark the difference.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809388)]
        public virtual extern short SpellCheckThreeDArray([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnNoChanges, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// The start row and column are by reference, while lngEndRow and lngEndCol are [In] by
        /// value. Only the start bounds can be changed by the call.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809389)]
        public virtual extern short SpellCheckFlexGrid(
                        [In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object fg,
                        [In] [Out] [Optional] ref int lngStartRow,
                        [In] [Out] [Optional] ref int lngStartCol,
                        [In] [Optional] int lngEndRow,
                        [In] [Optional] int lngEndCol,
                        [In] [Out] [Optional] ref bool blnNoChanges,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// Same parameter layout as SpellCheckFlexGrid, with the same split between by-reference
        /// start bounds and by-value end bounds.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809390)]
        public virtual extern short SpellCheckHFlexGrid(
                        [In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object fg,
                        [In] [Out] [Optional] ref int lngStartRow,
                        [In] [Out] [Optional] ref int lngStartCol,
                        [In] [Optional] int lngEndRow,
                        [In] [Optional] int lngEndCol,
                        [In] [Out] [Optional] ref bool blnNoChanges,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// tv goes as IDispatch and the result goes into varArray by reference. blnSuppressRows is
        /// optional with no declared default.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809391)]
        public virtual extern short TreeViewToTwoDArray(
                        [In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object tv,
                        [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray,
                        [In] [Out] [Optional] ref bool blnSuppressRows);
        
        /// <summary>
        /// lngStartCol is by reference and lngEndCol is by value, matching SpellCheckDataGrid. The
        /// DispId jumps here as well, skipping 1610809392.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809393)]
        public virtual extern short SpellCheckRecordset(
                        [In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object objRecd,
                        [In] [Out] [Optional] ref int lngStartCol,
                        [In] [Optional] int lngEndCol,
                        [In] [Out] [Optional] ref bool blnNoChanges,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// strDSN and strSQL are required. The user ID and password are optional BSTRs placed
        /// before the spell-check pair, so positional callers who want only blnNoChanges must still
        /// supply or skip those two slots.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809394)]
        public virtual extern short SpellCheckDatabaseTable(
                        [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDSN,
                        [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strSQL,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strUserID,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPassword,
                        [In] [Out] [Optional] ref bool blnNoChanges,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCustomDictionary);
        
        /// <summary>
        /// Both arguments are optional. varDocument is a VARIANT, so its type is not fixed at the
        /// boundary.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809395)]
        public virtual extern short ActivateDocument([In] [Out] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object varDocument, [In] [Out] [Optional] ref bool blnSwitchToWord);
        
        /// <summary>
        /// The returned BSTR is converted to a managed string by the marshaler; there is no
        /// separate status result.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809396)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string ActiveDocumentName();
        
        /// <summary>
        /// Same return handling as ActiveDocumentName: a BSTR turned into a managed string, with no
        /// argument.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809397)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string ActiveDocumentPath();
        
        /// <summary>
        /// varTemplate is an optional VARIANT, so the call can be made with no argument at all.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809398)]
        public virtual extern short AddDocument([In] [Out] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object varTemplate);
        
        /// <summary>
        /// Takes no arguments; the short return is the only thing reported back.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809399)]
        public virtual extern short CheckSpelling();
        
        /// <summary>
        /// Same empty signature as CheckSpelling.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809400)]
        public virtual extern short CheckGrammar();
        
        /// <summary>
        /// cb goes as IDispatch and the items come back through varArray by reference.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809401)]
        public virtual extern short ComboBoxToOneDArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object cb, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray);
        
        /// <summary>
        /// lngCompute and dblNumber are both by reference. The double can therefore carry a
        /// computed number back to the caller along with the short result.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809402)]
        public virtual extern short ComputeOneDArray([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] ref ComputeType lngCompute, [In] [Out] ref double dblNumber);
        
        /// <summary>
        /// This DispId lies between ComputeOneDArray and ComputeTwoDArray even though it is
        /// declared out of that order. Binding depends on the number, not on where the method
        /// appears here.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809403)]
        public virtual extern short ComputeThreeDArray([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] ref ComputeType lngCompute, [In] [Out] ref double dblNumber);
        
        /// <summary>
        /// Same three-parameter shape as the other Compute... methods.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809404)]
        public virtual extern short ComputeTwoDArray([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] ref ComputeType lngCompute, [In] [Out] ref double dblNumber);
        
        /// <summary>
        /// One required path string by reference.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809405)]
        public virtual extern short CreateHTML([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strHTMLFile);
        
        /// <summary>
        /// If strDistiller is omitted, the DefaultParameterValue string is supplied as the
        /// distiller name. strPDFFile has no default and must be given.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809406)]
        public virtual extern short CreatePDFUsingDistiller([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strPDFFile, [In] [Out] [Optional] [DefaultParameterValue("Acrobat Distiller")] [MarshalAs(UnmanagedType.BStr)] ref string strDistiller);
        
        /// <summary>
        /// The declared defaults are a font-name string, font size 10, width 8.5 and height 11 as
        /// floats. intRotation and every metadata string have no declared default. blnUseLineBreaks
        /// is the one option that CreatePDFFromFile lacks.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809407)]
        public virtual extern short CreatePDF([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strPDFFile, [In] [Out] [Optional] ref bool blnUseLineBreaks, [In] [Out] [Optional] [DefaultParameterValue("Courier")] [MarshalAs(UnmanagedType.BStr)] ref string strFontName, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intFontSize, [In] [Out] [Optional] ref short intRotation, [In] [Out] [Optional] [DefaultParameterValue(8.5F)] ref float sngWidth, [In] [Out] [Optional] [DefaultParameterValue(11F)] ref float sngHeight, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strAuthor, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCreator, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strKeywords, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strSubject, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strTitle);
        
        /// <summary>
        /// Same options as CreatePDF minus blnUseLineBreaks, with the source text-file path put in
        /// front. Both paths are required.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809408)]
        public virtual extern short CreatePDFFromFile([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTextFile, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strPDFFile, [In] [Out] [Optional] [DefaultParameterValue("Courier")] [MarshalAs(UnmanagedType.BStr)] ref string strFontName, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intFontSize, [In] [Out] [Optional] ref short intRotation, [In] [Out] [Optional] [DefaultParameterValue(8.5F)] ref float sngWidth, [In] [Out] [Optional] [DefaultParameterValue(11F)] ref float sngHeight, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strAuthor, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strCreator, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strKeywords, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strSubject, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strTitle);
        
        /// <summary>
        /// strDSN, strSQL and varArray are required, in that order. The credentials and
        /// blnIncludeHeadings are optional and come after the array.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809409)]
        public virtual extern short DatabaseTableToArray([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDSN, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strSQL, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strUserID, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPassword, [In] [Out] [Optional] ref bool blnIncludeHeadings);
        
        /// <summary>
        /// strText is the only required argument; the rest is the shared table-option list.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809410)]
        public virtual extern short TextToWordTable([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strText, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// The credentials and blnIncludeHeadings sit between the SQL string and the table options,
        /// so the table options start at the sixth position rather than the second.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809411)]
        public virtual extern short DatabaseTableToWordTable([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDSN, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strSQL, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strUserID, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPassword, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// strDelimiter is [In] by value and sits between two by-reference flags. It is the one
        /// argument the control cannot write back.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809412)]
        public virtual extern short RecordsetToTextFile([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object objRecd, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTextFile, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter, [In] [Out] [Optional] ref bool blnQuotes);
        
        /// <summary>
        /// objRecd goes as IDispatch and the data comes back in varArray by reference.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809413)]
        public virtual extern short RecordsetToArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object objRecd, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnIncludeHeadings);
        
        /// <summary>
        /// objRecd is followed by blnIncludeHeadings and then the shared table-option list.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809414)]
        public virtual extern short RecordsetToWordTable([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object objRecd, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// Three required strings come first: DSN, SQL and the output path. The optional
        /// strDelimiter is by value here too, unlike the by-reference credential strings before it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809415)]
        public virtual extern short DatabaseTableToTextFile([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDSN, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strSQL, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTextFile, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strUserID, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPassword, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter, [In] [Out] [Optional] ref bool blnQuotes);
        
        /// <summary>
        /// dg goes as IDispatch; the result returns through varArray.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809416)]
        public virtual extern short DataGridToArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object dg, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnIncludeHeadings);
        
        /// <summary>
        /// Same layout as RecordsetToWordTable with a grid object in the first slot.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809417)]
        public virtual extern short DataGridToWordTable([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object dg, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// Every parameter is optional and there is no source argument, so the call can be made
        /// with no arguments at all. Omitted values fall back to the declared font, size and
        /// spacing defaults.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809418)]
        public virtual extern short ClipboardTextToWord([In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// All three arguments are optional. The list is identical to PrintDocument, so the same
        /// variables can be passed to either.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809419)]
        public virtual extern short PrintPreviewDocument([In] [Out] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object varDocument, [In] [Out] [Optional] ref bool blnSwitchToWord, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strFormCaption);
        
        /// <summary>
        /// Shares its parameter list with PrintPreviewDocument.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809420)]
        public virtual extern short PrintDocument([In] [Out] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object varDocument, [In] [Out] [Optional] ref bool blnSwitchToWord, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strFormCaption);
        
        /// <summary>
        /// Every argument is optional. The page layout values (orientation, four margins, height,
        /// width) are by-reference floats, so the control can return settings in the same
        /// variables.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809421)]
        public virtual extern short OpenDocument([In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strDocument, [In] [Out] [Optional] ref bool blnSwitchToWord, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPassword, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strWriteResPassword, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strFormCaption, [In] [Out] [Optional] ref bool blnHideWord, [In] [Out] [Optional] ref PageOrientationType lngPageOrientation, [In] [Out] [Optional] ref float sngTopMargin, [In] [Out] [Optional] ref float sngLeftMargin, [In] [Out] [Optional] ref float sngRightMargin, [In] [Out] [Optional] ref float sngBottomMargin, [In] [Out] [Optional] ref float sngPageHeight, [In] [Out] [Optional] ref float sngPageWidth);
        
        /// <summary>
        /// No arguments; this is the paired counterpart of UnhideWord.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809422)]
        public virtual extern short HideWord();
        
        /// <summary>
        /// No arguments; mirrors HideWord.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809423)]
        public virtual extern short UnhideWord();
        
        /// <summary>
        /// tv goes as IDispatch after the required path; blnExpandAll is optional.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809424)]
        public virtual extern short XMLFileToTreeView([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strXMLFile, [In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object tv, [In] [Out] [Optional] ref bool blnExpandAll);
        
        /// <summary>
        /// Returns the count as an int directly, not through a by-reference parameter.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809426)]
        public virtual extern int DocumentCount();
        
        /// <summary>
        /// inet goes as IDispatch. Host, directory, local file and remote file are required BSTRs
        /// in that order, and the user name and password are optional.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809427)]
        public virtual extern short DownloadFile([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object inet, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strRemoteHost, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strRemoteDirectory, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strLocalFile, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strRemoteFile, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strUsername, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strUserPassword);
        
        /// <summary>
        /// Returns a string, unlike IsWordUp, which returns a bool.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809428)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string IsWordAvailable();
        
        /// <summary>
        /// Parameter list identical to DownloadFile, including the order of local and remote file
        /// names.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809429)]
        public virtual extern short UploadFile([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object inet, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strRemoteHost, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strRemoteDirectory, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strLocalFile, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strRemoteFile, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strUsername, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strUserPassword);
        
        /// <summary>
        /// blnSave is required, and the method returns void, so no status is reported.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809430)]
        public virtual extern void CloseWord([In] [Out] ref bool blnSave);
        
        /// <summary>
        /// Takes the same required flag as CloseWord but returns a short result.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809431)]
        public virtual extern short CloseDocument([In] [Out] ref bool blnSave);
        
        /// <summary>
        /// strDelimiter is required and by reference here, unlike the by-value optional delimiters
        /// elsewhere. strEndOfDataChar is optional, and the character-format list follows.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809432)]
        public virtual extern short CollectionToWord([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection cl, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDelimiter, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// cl is a VBA.Collection interface pointer; the items come back in varArray.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809433)]
        public virtual extern short CollectionToOneDArray([In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection cl, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray);
        
        /// <summary>
        /// strEndOfDataChar comes before blnSelectedOnly. FileListBoxToWord uses the reverse order,
        /// so positional calls cannot be copied between them.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809434)]
        public virtual extern short ComboBoxToWord([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object cb, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDelimiter, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// lbl goes as IDispatch, followed only by the shared character-format options.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809435)]
        public virtual extern short LabelToWord([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object lbl, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// strDelimiter is [In] by value and optional, while blnRemoveQuotes is by reference.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809436)]
        public virtual extern short TextFileToArray([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTextFile, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter, [In] [Out] [Optional] ref bool blnRemoveQuotes);
        
        /// <summary>
        /// The path is the only input; the lines arrive through varArray.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809437)]
        public virtual extern short TextFileToOneDArray([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTextFile, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray);
        
        /// <summary>
        /// tb goes as IDispatch and the result returns in varArray.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809438)]
        public virtual extern short TextBoxToOneDArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object tb, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray);
        
        /// <summary>
        /// tb is followed by the shared character-format list with its font, size 12 and
        /// space-after 10 defaults.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809439)]
        public virtual extern short TextBoxToWord([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object tb, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// Same signature as TextBoxToWord; only the name and DispId differ.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809440)]
        public virtual extern short MaskedTextBoxToWord([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object tb, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// All three strings are optional. A call with none relies on the control's current
        /// document.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809441)]
        public virtual extern short SaveDocument([In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strDocument, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPassword, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strWritePassword);
        
        /// <summary>
        /// Same shape as TextBoxToOneDArray.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809442)]
        public virtual extern short RichTextBoxToOneDArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object tb, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray);
        
        /// <summary>
        /// Same signature as TextBoxToWord.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809443)]
        public virtual extern short RichTextBoxToWord([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object tb, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// strDelimiter is required, then strEndOfDataChar and blnSelectedOnly are optional,
        /// matching the order of ComboBoxToWord.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809444)]
        public virtual extern short ListBoxToWord([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object lb, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDelimiter, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// blnSelectedOnly is optional and comes after the output array.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809445)]
        public virtual extern short ListBoxToOneDArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object lb, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnSelectedOnly);
        
        /// <summary>
        /// blnSelectedOnly precedes blnIncludeHeadings; both are optional.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809446)]
        public virtual extern short ListViewToArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object lv, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnIncludeHeadings);
        
        /// <summary>
        /// The two selection and heading flags come before the shared table-option list.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809447)]
        public virtual extern short ListViewToWordTable([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object lv, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] ref bool blnIncludeHeadings, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// The path is required and the character-format list follows.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809448)]
        public virtual extern short TextFileToWord([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTextFile, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// varArray is required and the character-format list follows.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809449)]
        public virtual extern short OneDArrayToWord([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// varArray is followed directly by the shared table options, starting with lngTableType.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809450)]
        public virtual extern short OneDArrayToWordTable([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// Declared defaults are table alignment wdoTableAlignCenter, width 100 percent and cell
        /// alignment wdoTableAlignRight. A caller passing only the array and path gets a centered
        /// full-width table with right-aligned cells.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809451)]
        public virtual extern short OneDArrayToHTMLFile([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strHTMLFile, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPageHeading, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPageTitle, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPageBackground, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPageBackgroundColor, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignCenter)] ref TableAlignType lngTableAlign, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBackground, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBackgroundColor, [In] [Out] [Optional] ref short intBorder, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBorderColor, [In] [Out] [Optional] ref short intCellSpacing, [In] [Out] [Optional] ref short intCellPadding, [In] [Out] [Optional] [DefaultParameterValue((short)(100))] ref short intWidthPct, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignRight)] ref TableAlignType lngTableCellAlign, [In] [Out] [Optional] ref bool blnWrapCellData, [In] [Out] [Optional] ref bool blnBoldFirstRow);
        
        /// <summary>
        /// strTable replaces the file path and page fields of OneDArrayToHTMLFile. Being a
        /// by-reference BSTR, it can carry a string back to the caller.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809452)]
        public virtual extern short OneDArrayToHTMLTable([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTable, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignCenter)] ref TableAlignType lngTableAlign, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBackground, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBackgroundColor, [In] [Out] [Optional] ref short intBorder, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBorderColor, [In] [Out] [Optional] ref short intCellSpacing, [In] [Out] [Optional] ref short intCellPadding, [In] [Out] [Optional] [DefaultParameterValue((short)(100))] ref short intWidthPct, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignRight)] ref TableAlignType lngTableCellAlign, [In] [Out] [Optional] ref bool blnWrapCellData, [In] [Out] [Optional] ref bool blnBoldFirstRow);
        
        /// <summary>
        /// dt goes as IDispatch and is filled from varArray.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809453)]
        public virtual extern short TwoDArrayToDictionary([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object dt);
        
        /// <summary>
        /// cl is a by-reference VBA.Collection pointer that receives the array's contents.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809454)]
        public virtual extern short TwoDArrayToCollection([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref VBA.Collection cl);
        
        /// <summary>
        /// Same defaults as OneDArrayToHTMLTable, plus a trailing blnBoldFirstColumn that the
        /// one-dimensional form lacks.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809455)]
        public virtual extern short TwoDArrayToHTMLTable([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTable, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignCenter)] ref TableAlignType lngTableAlign, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBackground, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBackgroundColor, [In] [Out] [Optional] ref short intBorder, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBorderColor, [In] [Out] [Optional] ref short intCellSpacing, [In] [Out] [Optional] ref short intCellPadding, [In] [Out] [Optional] [DefaultParameterValue((short)(100))] ref short intWidthPct, [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignRight)] ref TableAlignType lngTableCellAlign, [In] [Out] [Optional] ref bool blnWrapCellData, [In] [Out] [Optional] ref bool blnBoldFirstRow, [In] [Out] [Optional] ref bool blnBoldFirstColumn);
        
        /// <summary>
        /// varSelectItems is an optional VARIANT after the list-view object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809456)]
        public virtual extern short TwoDArrayToListView([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object lv, [In] [Out] [Optional] [MarshalAs(UnmanagedType.Struct)] ref object varSelectItems);
        
        /// <summary>
        /// Same defaults as OneDArrayToHTMLFile, with blnBoldFirstColumn added at the end.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809457)]
        public virtual extern short TwoDArrayToHTMLFile(
                        [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray,
                        [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strHTMLFile,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPageHeading,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPageTitle,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPageBackground,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strPageBackgroundColor,
                        [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignCenter)] ref TableAlignType lngTableAlign,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBackground,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBackgroundColor,
                        [In] [Out] [Optional] ref short intBorder,
                        [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strBorderColor,
                        [In] [Out] [Optional] ref short intCellSpacing,
                        [In] [Out] [Optional] ref short intCellPadding,
                        [In] [Out] [Optional] [DefaultParameterValue((short)(100))] ref short intWidthPct,
                        [In] [Out] [Optional] [DefaultParameterValue(TableAlignType.wdoTableAlignRight)] ref TableAlignType lngTableCellAlign,
                        [In] [Out] [Optional] ref bool blnWrapCellData,
                        [In] [Out] [Optional] ref bool blnBoldFirstRow,
                        [In] [Out] [Optional] ref bool blnBoldFirstColumn);
        
        /// <summary>
        /// fg goes as IDispatch and receives the array data.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809458)]
        public virtual extern short TwoDArrayToFlexGrid([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object fg);
        
        /// <summary>
        /// The array is followed by the shared table-option list.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809459)]
        public virtual extern short TwoDArrayToWordTable([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// strText is required and the character-format list follows.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809460)]
        public virtual extern short TextToWord([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strText, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// strDelimiter and strEndOfRowChar are both required here. Only blnQuotes is optional.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809461)]
        public virtual extern short TwoDArrayToText([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strText, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDelimiter, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strEndOfRowChar, [In] [Out] [Optional] ref bool blnQuotes);
        
        /// <summary>
        /// strDelimiter is [In] by value and optional; blnQuotes is by reference.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809462)]
        public virtual extern short TwoDArrayToTextFile([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTextFile, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter, [In] [Out] [Optional] ref bool blnQuotes);
        
        /// <summary>
        /// tv goes as IDispatch and blnExpandAll is optional.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809463)]
        public virtual extern short TwoDArrayToTreeView([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object tv, [In] [Out] [Optional] ref bool blnExpandAll);
        
        /// <summary>
        /// There is no delimiter parameter; only the path and an optional blnQuotes follow the
        /// array.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809464)]
        public virtual extern short OneDArrayToTextFile([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTextFile, [In] [Out] [Optional] ref bool blnQuotes);
        
        /// <summary>
        /// strEndOfRowChar is required, while strEndOfArrayChar is optional.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809465)]
        public virtual extern short OneDArrayToText([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strText, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strEndOfRowChar, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strEndOfArrayChar, [In] [Out] [Optional] ref bool blnQuotes);
        
        /// <summary>
        /// blnIncludeKeys is optional and comes after the output array.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809466)]
        public virtual extern short DictionaryToArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object dt, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnIncludeKeys);
        
        /// <summary>
        /// blnIncludeKeys comes before strEndOfDataChar, a third order of these optional fields
        /// compared with ComboBoxToWord and FileListBoxToWord.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809467)]
        public virtual extern short DictionaryToWord([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object dt, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDelimiter, [In] [Out] [Optional] ref bool blnIncludeKeys, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// dlb goes as IDispatch and the result comes back in varArray.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809468)]
        public virtual extern short DirListBoxToOneDArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object dlb, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray);
        
        /// <summary>
        /// strDelimiter is required, then strEndOfDataChar, with no selection flag.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809469)]
        public virtual extern short DirListBoxToWord([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object dlb, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDelimiter, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// Same layout as DirListBoxToWord.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809470)]
        public virtual extern short DriveListBoxToWord([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object dlb, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDelimiter, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// Same shape as DirListBoxToOneDArray. Its DispId skips 1610809472 before
        /// FileListBoxToWord.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809471)]
        public virtual extern short DriveListBoxToOneDArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object dlb, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray);
        
        /// <summary>
        /// blnSelectedOnly comes before strEndOfDataChar here, the reverse of ComboBoxToWord and
        /// ListBoxToWord.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809473)]
        public virtual extern short FileListBoxToWord([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object flb, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strDelimiter, [In] [Out] [Optional] ref bool blnSelectedOnly, [In] [Out] [Optional] [MarshalAs(UnmanagedType.BStr)] ref string strEndOfDataChar, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref ColorType lngColor, [In] [Out] [Optional] ref bool blnItalic, [In] [Out] [Optional] ref bool blnUnderline, [In] [Out] [Optional] ref AnimationType lngAnimation, [In] [Out] [Optional] ref bool blnEmboss, [In] [Out] [Optional] ref bool blnEngrave, [In] [Out] [Optional] ref bool blnShadow, [In] [Out] [Optional] ref bool blnStrikeThrough, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// blnSelectedOnly is optional after the output array.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809474)]
        public virtual extern short FileListBoxToOneDArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object flb, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref bool blnSelectedOnly);
        
        /// <summary>
        /// Both strings are required; the two match flags are optional with no declared default.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809475)]
        public virtual extern short FindInDocumentAndReplace([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strTextToFind, [In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strReplaceWithText, [In] [Out] [Optional] ref bool blnMatchCase, [In] [Out] [Optional] ref bool blnMatchWholeWord);
        
        /// <summary>
        /// lngEndCol is declared as a short while lngEndRow is an int, so the end column passed
        /// must fit in -32768 to 32767. Both end bounds are by value.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809476)]
        public virtual extern short FlexGridToArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object fg, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref int lngStartRow, [In] [Out] [Optional] ref int lngStartCol, [In] [Optional] int lngEndRow, [In] [Optional] short lngEndCol);
        
        /// <summary>
        /// objWordApp is a by-reference IDispatch, so an object reference can come back in the
        /// caller's variable.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809477)]
        public virtual extern short GetWordObject([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object objWordApp);
        
        /// <summary>
        /// Same by-reference IDispatch pattern as GetWordObject.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809478)]
        public virtual extern short GetDocumentObject([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object objWordDocument);
        
        /// <summary>
        /// The names arrive through varArray; there is no other argument.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809479)]
        public virtual extern short GetDocumentNames([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray);
        
        /// <summary>
        /// Same layout as FlexGridToArray, including the short end column.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809480)]
        public virtual extern short HFlexGridToArray([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object fg, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Out] [Optional] ref int lngStartRow, [In] [Out] [Optional] ref int lngStartCol, [In] [Optional] int lngEndRow, [In] [Optional] short lngEndCol);
        
        /// <summary>
        /// The start bounds are by reference and the end bounds by value, followed by the shared
        /// table-option list.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809481)]
        public virtual extern short FlexGridToWordTable([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object fg, [In] [Out] [Optional] ref int lngStartRow, [In] [Out] [Optional] ref int lngStartCol, [In] [Optional] int lngEndRow, [In] [Optional] int lngEndCol, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// Same layout as FlexGridToWordTable.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809482)]
        public virtual extern short HFlexGridToWordTable([In] [Out] [MarshalAs(UnmanagedType.IDispatch)] ref object fg, [In] [Out] [Optional] ref int lngStartRow, [In] [Out] [Optional] ref int lngStartCol, [In] [Optional] int lngEndRow, [In] [Optional] int lngEndCol, [In] [Out] [Optional] ref TableType lngTableType, [In] [Out] [Optional] ref bool blnBold, [In] [Out] [Optional] [DefaultParameterValue("Times New Roman")] [MarshalAs(UnmanagedType.BStr)] ref string strFont, [In] [Out] [Optional] [DefaultParameterValue((short)(12))] ref short intSize, [In] [Out] [Optional] [DefaultParameterValue((short)(10))] ref short intSpaceAfter, [In] [Out] [Optional] ref ParagraphAlignType lngParagraphAlign, [In] [Out] [Optional] ref short intColumnWidth, [In] [Out] [Optional] ref bool blnBorders, [In] [Out] [Optional] ref bool blnShading, [In] [Out] [Optional] ref bool blnFont, [In] [Out] [Optional] ref bool blnColor, [In] [Out] [Optional] ref bool blnHeadingRows, [In] [Out] [Optional] ref bool blnLastRow, [In] [Out] [Optional] ref bool blnFirstColumn, [In] [Out] [Optional] ref bool blnLastColumn, [In] [Out] [Optional] ref bool blnAutoFit, [In] [Out] [Optional] ref InsertionPointType lngInsertionPoint);
        
        /// <summary>
        /// strFile is required; position and size are optional floats with no declared default.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809483)]
        public virtual extern short InsertPicture([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strFile, [In] [Out] [Optional] ref float sngLeft, [In] [Out] [Optional] ref float sngTop, [In] [Out] [Optional] ref float sngWidth, [In] [Out] [Optional] ref float sngHeight);
        
        /// <summary>
        /// Takes no arguments and returns a short result.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809484)]
        public virtual extern short InsertPageBreak();
        
        /// <summary>
        /// Parameter list identical to InsertPicture.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809485)]
        public virtual extern short InsertLinkedPicture([In] [Out] [MarshalAs(UnmanagedType.BStr)] ref string strFile, [In] [Out] [Optional] ref float sngLeft, [In] [Out] [Optional] ref float sngTop, [In] [Out] [Optional] ref float sngWidth, [In] [Out] [Optional] ref float sngHeight);
        
        /// <summary>
        /// strText is [In] by value, one of the few strings the control cannot write back. The
        /// lines come back in varArray, and strDelimiter is optional and also by value.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809486)]
        public virtual extern short MultiLineTextToOneDArray([In] [MarshalAs(UnmanagedType.BStr)] string strText, [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object varArray, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string strDelimiter);
        
        /// <summary>
        /// SortOrder is an array passed by ref and marshalled as a SAFEARRAY of VARIANTs. Its DispId
        /// sits far past the others and must stay fixed for late-bound callers.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(1610809508)]
        public virtual extern short SortTwoDArray([In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object arrArray, [In] [Out] ref object[] SortOrder);
    }
}
