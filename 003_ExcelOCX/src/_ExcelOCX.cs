/*
 * Declares the method surface of an Excel automation control as a C# interface, two event
 * interfaces with no members, and the teardown step of an event provider that holds a COM
 * connection point. Interface members address cells by an Int32 row and a ColType column, name
 * ranges, files and passwords with strings, and pass arrays, recordsets and UI controls as untyped
 * Object, almost always by ref so the callee can replace the caller's variable. Most members
 * return a short; a few return counts, sizes, text, a cell value or nothing. Teardown runs in a
 * fixed order: each sink is unadvised with its cookie, the sink list is emptied, and only then is
 * the connection point released and nulled, which turns later calls into early returns.
 */
using System;
using System.Runtime.InteropServices;

namespace Excel_OCX
{
    /// <summary>
    /// The control's own interface, as the AxExcelOCX wrapper forwards to it: each member has the
    /// wrapper's signature, with the same ref-ness and optional arguments.
    /// </summary>
    public interface _ExcelOCX
    {
        /// <summary>
        /// The sort order arrives as a typed Object[] by ref, unlike every other array parameter in
        /// this interface, which is a plain Object; because both arguments are ref, the callee may
        /// swap in a new array for either and the caller's variables then point at it.
        /// </summary>
        short SortTwoDArray(ref Object arrArray, ref Object[] sortOrder);
        /// <summary>
        /// Both row and end-of-array markers are strings rather than chars, so a marker may be
        /// several characters long; strText is ref, so the callee can replace the caller's string,
        /// and the caller must pass a variable rather than a literal.
        /// </summary>
        short OneDArrayToText(ref Object varArray, ref String strText, ref String strEndOfRowChar, [Optional] ref String strEndOfArrayChar, [Optional] ref System.Boolean blnQuotes);
        /// <summary>
        /// Same shape as the one-dimensional text call but with a separate field delimiter placed
        /// before the row marker and no end-of-array marker; all three string arguments are ref.
        /// </summary>
        short TwoDArrayToText(ref Object varArray, ref String strText, ref String strDelimiter, ref String strEndOfRowChar, [Optional] ref System.Boolean blnQuotes);
        /// <summary>
        /// The Word exports share one long optional tail (table type, bold, font, size, spacing,
        /// alignment, column width, the styling flags, autofit, orientation) in a fixed order; C#
        /// binds positional arguments by place, so inserting a parameter here shifts every later
        /// argument at existing call sites.
        /// </summary>
        short OneDArrayToWord(ref Object varArray, [Optional] ref String strDocument, [Optional] ref System.Boolean blnSave, [Optional] ref System.Boolean blnClose, [Optional] ref Excel_OCX.TableType lngTableType, [Optional] ref System.Boolean blnBold, [Optional] ref String strFont, [Optional] ref System.Int16 intSize, [Optional] ref System.Int16 intSpaceAfter, [Optional] ref Excel_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref System.Int16 intColumnWidth, [Optional] ref System.Boolean blnBorders, [Optional] ref System.Boolean blnShading, [Optional] ref System.Boolean blnFont, [Optional] ref System.Boolean blnColor, [Optional] ref System.Boolean blnHeadingRows, [Optional] ref System.Boolean blnLastRow, [Optional] ref System.Boolean blnFirstColumn, [Optional] ref System.Boolean blnLastColumn, [Optional] ref System.Boolean blnAutoFit, [Optional] ref Excel_OCX.OrientationType lngPageOrientation);
        /// <summary>
        /// Takes the font, size, spacing, alignment and orientation options of the array exports
        /// but none of the table options, since it has no table-type, column-width or styling-flag
        /// parameters.
        /// </summary>
        short TextToWord(ref String strText, [Optional] ref String strDocument, [Optional] ref System.Boolean blnSave, [Optional] ref System.Boolean blnClose, [Optional] ref System.Boolean blnBold, [Optional] ref String strFont, [Optional] ref System.Int16 intSize, [Optional] ref System.Int16 intSpaceAfter, [Optional] ref Excel_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Excel_OCX.OrientationType lngPageOrientation);
        /// <summary>
        /// Its parameter list matches OneDArrayToWord exactly, so the two differ only in name and a
        /// call can move between them without changing its arguments.
        /// </summary>
        short TwoDArrayToWord(ref Object varArray, [Optional] ref String strDocument, [Optional] ref System.Boolean blnSave, [Optional] ref System.Boolean blnClose, [Optional] ref Excel_OCX.TableType lngTableType, [Optional] ref System.Boolean blnBold, [Optional] ref String strFont, [Optional] ref System.Int16 intSize, [Optional] ref System.Int16 intSpaceAfter, [Optional] ref Excel_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref System.Int16 intColumnWidth, [Optional] ref System.Boolean blnBorders, [Optional] ref System.Boolean blnShading, [Optional] ref System.Boolean blnFont, [Optional] ref System.Boolean blnColor, [Optional] ref System.Boolean blnHeadingRows, [Optional] ref System.Boolean blnLastRow, [Optional] ref System.Boolean blnFirstColumn, [Optional] ref System.Boolean blnLastColumn, [Optional] ref System.Boolean blnAutoFit, [Optional] ref Excel_OCX.OrientationType lngPageOrientation);
        /// <summary>
        /// The recordset is an untyped Object followed by an optional heading flag, then the same
        /// Word tail as the array exports; nothing at compile time checks what kind of object
        /// objRecd holds.
        /// </summary>
        short RecordsetToWord(ref Object objRecd, [Optional] ref System.Boolean blnIncludeHeadings, [Optional] ref String strDocument, [Optional] ref System.Boolean blnSave, [Optional] ref System.Boolean blnClose, [Optional] ref Excel_OCX.TableType lngTableType, [Optional] ref System.Boolean blnBold, [Optional] ref String strFont, [Optional] ref System.Int16 intSize, [Optional] ref System.Int16 intSpaceAfter, [Optional] ref Excel_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref System.Int16 intColumnWidth, [Optional] ref System.Boolean blnBorders, [Optional] ref System.Boolean blnShading, [Optional] ref System.Boolean blnFont, [Optional] ref System.Boolean blnColor, [Optional] ref System.Boolean blnHeadingRows, [Optional] ref System.Boolean blnLastRow, [Optional] ref System.Boolean blnFirstColumn, [Optional] ref System.Boolean blnLastColumn, [Optional] ref System.Boolean blnAutoFit, [Optional] ref Excel_OCX.OrientationType lngPageOrientation);
        /// <summary>
        /// Has no parameters at all, so any target it acts on comes from state held by the control
        /// rather than from the caller; InsertPageBreak, by contrast, needs a row, a column and an
        /// optional break kind.
        /// </summary>
        short InsertPageBreakInWord();
        /// <summary>
        /// The break kind uses XLPageBreakType, a different enum from the PageBreakType that
        /// SetRowPageBreak and SetColumnPageBreak take, so values of one can't be passed to the
        /// other without a cast.
        /// </summary>
        short InsertPageBreak(ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref Excel_OCX.XLPageBreakType lngPageBreak);
        /// <summary>
        /// The transfer object comes first as a ref Object, then host, directory, local file and
        /// remote file names; user name and password are optional strings at the end.
        /// </summary>
        short DownloadFile(ref Object inet, ref String strRemoteHost, ref String strRemoteDirectory, ref String strLocalFile, ref String strRemoteFile, [Optional] ref String strUsername, [Optional] ref String strUserPassword);
        /// <summary>
        /// The parameter list is identical to DownloadFile, with strLocalFile before strRemoteFile
        /// in both, so swapping the two file arguments still compiles.
        /// </summary>
        short UploadFile(ref Object inet, ref String strRemoteHost, ref String strRemoteDirectory, ref String strLocalFile, ref String strRemoteFile, [Optional] ref String strUsername, [Optional] ref String strUserPassword);
        /// <summary>
        /// The HTML file export puts page-level options (heading, title, background image and
        /// colour) in front of the same table options, in the same order, that TwoDArrayToHTMLTable
        /// takes; colours are strings, while border, cell spacing, cell padding and width
        /// percentage are Int16.
        /// </summary>
        short TwoDArrayToHTMLFile(ref Object varArray, ref String strHTMLFile, [Optional] ref String strPageHeading, [Optional] ref String strPageTitle, [Optional] ref String strPageBackground, [Optional] ref String strPageBackgroundColor, [Optional] ref Excel_OCX.TableAlignType lngTableAlign, [Optional] ref String strBackground, [Optional] ref String strBackgroundColor, [Optional] ref System.Int16 intBorder, [Optional] ref String strBorderColor, [Optional] ref System.Int16 intCellSpacing, [Optional] ref System.Int16 intCellPadding, [Optional] ref System.Int16 intWidthPct, [Optional] ref Excel_OCX.TableAlignType lngTableCellAlign, [Optional] ref System.Boolean blnWrapCellData, [Optional] ref System.Boolean blnBoldFirstRow, [Optional] ref System.Boolean blnBoldFirstColumn);
        /// <summary>
        /// strTable sits where the file export has its file name and is a ref string, so the callee
        /// can replace the caller's string; the remaining options are the table half of
        /// TwoDArrayToHTMLFile.
        /// </summary>
        short TwoDArrayToHTMLTable(ref Object varArray, ref String strTable, [Optional] ref Excel_OCX.TableAlignType lngTableAlign, [Optional] ref String strBackground, [Optional] ref String strBackgroundColor, [Optional] ref System.Int16 intBorder, [Optional] ref String strBorderColor, [Optional] ref System.Int16 intCellSpacing, [Optional] ref System.Int16 intCellPadding, [Optional] ref System.Int16 intWidthPct, [Optional] ref Excel_OCX.TableAlignType lngTableCellAlign, [Optional] ref System.Boolean blnWrapCellData, [Optional] ref System.Boolean blnBoldFirstRow, [Optional] ref System.Boolean blnBoldFirstColumn);
        /// <summary>
        /// The list is the two-dimensional file export without its trailing blnBoldFirstColumn
        /// flag; table and cell alignment both use TableAlignType.
        /// </summary>
        short OneDArrayToHTMLFile(ref Object varArray, ref String strHTMLFile, [Optional] ref String strPageHeading, [Optional] ref String strPageTitle, [Optional] ref String strPageBackground, [Optional] ref String strPageBackgroundColor, [Optional] ref Excel_OCX.TableAlignType lngTableAlign, [Optional] ref String strBackground, [Optional] ref String strBackgroundColor, [Optional] ref System.Int16 intBorder, [Optional] ref String strBorderColor, [Optional] ref System.Int16 intCellSpacing, [Optional] ref System.Int16 intCellPadding, [Optional] ref System.Int16 intWidthPct, [Optional] ref Excel_OCX.TableAlignType lngTableCellAlign, [Optional] ref System.Boolean blnWrapCellData, [Optional] ref System.Boolean blnBoldFirstRow);
        /// <summary>
        /// Its options are the two-dimensional table list minus the last flag, mirroring the
        /// difference between the two file exports.
        /// </summary>
        short OneDArrayToHTMLTable(ref Object varArray, ref String strTable, [Optional] ref Excel_OCX.TableAlignType lngTableAlign, [Optional] ref String strBackground, [Optional] ref String strBackgroundColor, [Optional] ref System.Int16 intBorder, [Optional] ref String strBorderColor, [Optional] ref System.Int16 intCellSpacing, [Optional] ref System.Int16 intCellPadding, [Optional] ref System.Int16 intWidthPct, [Optional] ref Excel_OCX.TableAlignType lngTableCellAlign, [Optional] ref System.Boolean blnWrapCellData, [Optional] ref System.Boolean blnBoldFirstRow);
        /// <summary>
        /// blnSwitchToExcel is an optional flag shared by the activation, printing, naming and
        /// opening members; here it follows the row and column.
        /// </summary>
        short ActivateCell(ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnSwitchToExcel);
        short UnsplitWindow();
        /// <summary>
        /// The split position is one row and column pair, both ref, with no optional arguments.
        /// </summary>
        short SplitWindow(ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol);
        short UnfreezePanes();
        /// <summary>
        /// Beyond the required freeze point, an optional scroll row and scroll column may follow,
        /// typed the same way as the required pair.
        /// </summary>
        short FreezePanes(ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Int32 lngScrollRow, [Optional] ref Excel_OCX.ColType lngScrollCol);
        /// <summary>
        /// The tree control arrives as an untyped ref Object and the source as a path string;
        /// blnExpandAll is the one optional switch.
        /// </summary>
        short XMLFileToTreeView(ref String strXMLFile, ref Object tv, [Optional] ref System.Boolean blnExpandAll);
        /// <summary>
        /// Connection details come as an Object (arrConnection) rather than the DSN string the
        /// DatabaseTable members take; the row, column and pivot field lists are Objects too, and
        /// table name and total flags are optional.
        /// </summary>
        short CreatePivotTableFromDB(ref Object arrConnection, ref String strTargetRange, ref Object arrRowFields, ref Object arrColumnFields, ref Object arrPivotFields, [Optional] ref String strTableName, [Optional] ref System.Boolean blnRowTotals, [Optional] ref System.Boolean blnColumnTotals, [Optional] ref System.Boolean blnSaveData);
        /// <summary>
        /// Same tail as CreatePivotTableFromDB; only the first argument changes from a connection
        /// Object to a source range string.
        /// </summary>
        short CreatePivotTable(ref String strSourceRange, ref String strTargetRange, ref Object arrRowFields, ref Object arrColumnFields, ref Object arrPivotFields, [Optional] ref String strTableName, [Optional] ref System.Boolean blnRowTotals, [Optional] ref System.Boolean blnColumnTotals, [Optional] ref System.Boolean blnSaveData);
        /// <summary>
        /// lngDisplay is passed by value while the array, position and blnFixData around it are
        /// ref, so the callee can't change the caller's display value but can change the others.
        /// </summary>
        short ThreeDArrayToExcel(ref Object varArray, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnFixData);
        /// <summary>
        /// The block is bounded by start and end row and column, with a sheet count in intSheets,
        /// all by ref; blnCellValue is the optional last argument, as in most of the ExcelTo
        /// readers.
        /// </summary>
        short ExcelToThreeDArray(ref Object varArray, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, ref System.Int16 intSheets, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// The target range is a string and the distiller path is optional.
        /// </summary>
        short CreatePDFUsingDistiller(ref String strPDFFile, ref String strRange, [Optional] ref String strDistiller);
        /// <summary>
        /// Shares the font, rotation, page size (Single width and height) and document metadata
        /// tail with CreatePDF, and adds a source text file in front of the PDF name.
        /// </summary>
        short CreatePDFFromFile(ref String strTextFile, ref String strPDFFile, [Optional] ref String strFontName, [Optional] ref System.Int16 intFontSize, [Optional] ref System.Int16 intRotation, [Optional] ref System.Single sngWidth, [Optional] ref System.Single sngHeight, [Optional] ref String strAuthor, [Optional] ref String strCreator, [Optional] ref String strKeywords, [Optional] ref String strSubject, [Optional] ref String strTitle);
        /// <summary>
        /// In place of a source file, a blnCommaDelimited flag follows the PDF name; from font name
        /// onward the list is the same as CreatePDFFromFile.
        /// </summary>
        short CreatePDF(ref String strPDFFile, [Optional] ref System.Boolean blnCommaDelimited, [Optional] ref String strFontName, [Optional] ref System.Int16 intFontSize, [Optional] ref System.Int16 intRotation, [Optional] ref System.Single sngWidth, [Optional] ref System.Single sngHeight, [Optional] ref String strAuthor, [Optional] ref String strCreator, [Optional] ref String strKeywords, [Optional] ref String strSubject, [Optional] ref String strTitle);
        /// <summary>
        /// blnWorkbook is the only option besides the file name.
        /// </summary>
        short CreateHTML(ref String strHTMLFile, [Optional] ref System.Boolean blnWorkbook);
        /// <summary>
        /// Takes only a workbook name, with none of the password arguments that CreateWorkbook
        /// accepts.
        /// </summary>
        short CreateWorkbookFile(ref String strWorkbook);
        /// <summary>
        /// The open and write-reservation passwords are optional and appear in the same order as in
        /// SaveWorkbook and OpenWorkbook.
        /// </summary>
        short CreateWorkbook(ref String strWorkbook, [Optional] ref String strPassword, [Optional] ref String strWriteResPassword);
        /// <summary>
        /// The text file name is required and ref; blnQuotes is the only optional argument.
        /// </summary>
        short OneDArrayToTextFile(ref Object varArray, ref String strTextFile, [Optional] ref System.Boolean blnQuotes);
        /// <summary>
        /// Ranges are plain strings throughout this interface, so nothing in the signature checks
        /// their notation.
        /// </summary>
        short DeleteRange(ref String strRange);
        /// <summary>
        /// Both the workbook and the password are optional; the workbook is an untyped Object, so
        /// any value fits the type.
        /// </summary>
        short ProtectWorkbook([Optional] ref Object varWorkbook, [Optional] ref String strPassword);
        /// <summary>
        /// Mirrors ProtectWorkbook with a worksheet Object in place of the workbook.
        /// </summary>
        short ProtectWorksheet([Optional] ref Object varWorksheet, [Optional] ref String strPassword);
        /// <summary>
        /// Mixes ref and by-value optionals: chart type, sheet and the titles are ref, while series
        /// type, location type, top and left are by value, so callers must supply variables only
        /// for the ref ones.
        /// </summary>
        short CreateChart(ref String strRange, [Optional] ref Excel_OCX.ChartType lngChartType, [Optional] Excel_OCX.SeriesType lngSeriesType, [Optional] Excel_OCX.LocationType lngLocationType, [Optional] System.Int16 intTop, [Optional] System.Int16 intLeft, [Optional] ref String strSheet, [Optional] ref String strTitle, [Optional] ref String strCategoryTitle, [Optional] ref String strValueTitle, [Optional] ref String strExtraTitle);
        /// <summary>
        /// Position and size are four Single values by ref in left, top, width, height order, the
        /// same list InsertPicture takes.
        /// </summary>
        short InsertLinkedPicture(ref String strFile, ref System.Single sngLeft, ref System.Single sngTop, ref System.Single sngWidth, ref System.Single sngHeight);
        /// <summary>
        /// Same five arguments and order as InsertLinkedPicture.
        /// </summary>
        short InsertPicture(ref String strFile, ref System.Single sngLeft, ref System.Single sngTop, ref System.Single sngWidth, ref System.Single sngHeight);
        /// <summary>
        /// The paste type, special operation, skip-blanks and transpose options are all optional;
        /// MoveRange accepts only the first of them.
        /// </summary>
        short CopyRange(ref String strSourceRange, ref String strTargetRange, [Optional] ref Excel_OCX.PasteType lngPasteType, [Optional] ref Excel_OCX.PasteSpecialOperation lngPasteSpecialOperation, [Optional] ref System.Boolean blnSkipBlanks, [Optional] ref System.Boolean blnTranspose);
        /// <summary>
        /// Of CopyRange's options only the paste type is kept.
        /// </summary>
        short MoveRange(ref String strSourceRange, ref String strTargetRange, [Optional] ref Excel_OCX.PasteType lngPasteType);
        /// <summary>
        /// The percent is an Int16 by ref, the same shape SetZoom uses.
        /// </summary>
        short ZoomWorksheet(ref System.Int16 intZoomPercent);
        /// <summary>
        /// Mirrors ProtectWorkbook's optional workbook and password.
        /// </summary>
        short UnprotectWorkbook([Optional] ref Object varWorkbook, [Optional] ref String strPassword);
        /// <summary>
        /// Mirrors ProtectWorksheet's optional worksheet and password.
        /// </summary>
        short UnprotectWorksheet([Optional] ref Object varWorksheet, [Optional] ref String strPassword);
        /// <summary>
        /// Needs just a column, typed ColType like every column argument here.
        /// </summary>
        short InsertColumn(ref Excel_OCX.ColType lngCol);
        /// <summary>
        /// Needs just a row as an Int32, the row type used throughout.
        /// </summary>
        short InsertRow(ref System.Int32 lngRow);
        /// <summary>
        /// The block is bounded like the readers, with a ComputeType operation and a Double operand
        /// by ref; the empty-row flags are the optional tail.
        /// </summary>
        short ComputeCells(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, ref Excel_OCX.ComputeType lngCompute, ref System.Double dblNumber, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow);
        short SetBlackAndWhite(ref System.Boolean blnBlackAndWhite);
        /// <summary>
        /// The array compute members share one shape: the array as ref Object, the ComputeType
        /// operation, and the Double operand.
        /// </summary>
        short ComputeThreeDArray(ref Object varArray, ref Excel_OCX.ComputeType lngCompute, ref System.Double dblNumber);
        short ComputeTwoDArray(ref Object varArray, ref Excel_OCX.ComputeType lngCompute, ref System.Double dblNumber);
        short ComputeOneDArray(ref Object varArray, ref Excel_OCX.ComputeType lngCompute, ref System.Double dblNumber);
        /// <summary>
        /// lngSortOrder is by value and optional, unlike the ref sort orders SortRange takes.
        /// </summary>
        short SortOneDArray(ref Object varArray, [Optional] Excel_OCX.SortOrderType lngSortOrder);
        /// <summary>
        /// Takes only a file path string.
        /// </summary>
        short SetBackgroundPicture(ref String strFile);
        /// <summary>
        /// The control comes first and varArray second, both ref Object, an order the other
        /// control-to-array members repeat.
        /// </summary>
        short RichTextBoxToOneDArray(ref Object tb, ref Object varArray);
        short TextBoxToOneDArray(ref Object tb, ref Object varArray);
        /// <summary>
        /// The text comes first, then a FooterType value, both by ref.
        /// </summary>
        short SetFooter(ref String strFooter, ref Excel_OCX.FooterType lngFooter);
        /// <summary>
        /// Same shape as SetFooter with a HeaderType value.
        /// </summary>
        short SetHeader(ref String strHeader, ref Excel_OCX.HeaderType lngHeader);
        /// <summary>
        /// Same control-then-array order as the text box members, with no options.
        /// </summary>
        short ComboBoxToOneDArray(ref Object cb, ref Object varArray);
        /// <summary>
        /// blnSelectedOnly is the optional trailing flag, as in several list-style members.
        /// </summary>
        short ListBoxToOneDArray(ref Object lb, ref Object varArray, [Optional] ref System.Boolean blnSelectedOnly);
        /// <summary>
        /// cl is typed VBA.Collection rather than Object, so this member ties callers to that
        /// library's type; ExcelToCollection, CollectionToExcel and TwoDArrayToCollection take the
        /// same type.
        /// </summary>
        short CollectionToOneDArray(ref VBA.Collection cl, ref Object varArray);
        /// <summary>
        /// strText and strDelimiter are passed by value, so the caller's strings can't be replaced,
        /// while varArray stays ref.
        /// </summary>
        short MultiLineTextToOneDArray(System.String strText, ref Object varArray, [Optional] System.String strDelimiter);
        /// <summary>
        /// blnIncludeKeys is optional; the dictionary is an untyped ref Object.
        /// </summary>
        short DictionaryToArray(ref Object dt, ref Object varArray, [Optional] ref System.Boolean blnIncludeKeys);
        /// <summary>
        /// Two optional flags follow the list view and array: selected-only, then headings.
        /// </summary>
        short ListViewToArray(ref Object lv, ref Object varArray, [Optional] ref System.Boolean blnSelectedOnly, [Optional] ref System.Boolean blnIncludeHeadings);
        /// <summary>
        /// DSN, SQL and target file are required strings; user ID and password are optional, the
        /// delimiter is a by-value optional string, and the headings and quotes flags are ref.
        /// </summary>
        short DatabaseTableToTextFile(ref String strDSN, ref String strSQL, ref String strTextFile, [Optional] ref String strUserID, [Optional] ref String strPassword, [Optional] ref System.Boolean blnIncludeHeadings, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnQuotes);
        /// <summary>
        /// Same source arguments as DatabaseTableToTextFile, with varArray in place of the file and
        /// no delimiter or quotes flag.
        /// </summary>
        short DatabaseTableToArray(ref String strDSN, ref String strSQL, ref Object varArray, [Optional] ref String strUserID, [Optional] ref String strPassword, [Optional] ref System.Boolean blnIncludeHeadings);
        /// <summary>
        /// The recordset Object replaces the DSN and SQL pair; the delimiter is again by value.
        /// </summary>
        short RecordsetToTextFile(ref Object objRecd, ref String strTextFile, [Optional] ref System.Boolean blnIncludeHeadings, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnQuotes);
        /// <summary>
        /// Only a heading flag is optional.
        /// </summary>
        short RecordsetToArray(ref Object objRecd, ref Object varArray, [Optional] ref System.Boolean blnIncludeHeadings);
        /// <summary>
        /// Takes a file path and a ref Object array, with no options.
        /// </summary>
        short TextFileToOneDArray(ref String strTextFile, ref Object varArray);
        /// <summary>
        /// The delimiter is a by-value optional string and blnRemoveQuotes an optional ref flag.
        /// </summary>
        short TextFileToArray(ref String strTextFile, ref Object varArray, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnRemoveQuotes);
        /// <summary>
        /// blnIncludeHeadings is the only option.
        /// </summary>
        short DataGridToArray(ref Object dg, ref Object varArray, [Optional] ref System.Boolean blnIncludeHeadings);
        /// <summary>
        /// Rows are Int32 but the start and end columns are Int16 rather than ColType; the start
        /// pair is ref while the end pair is by value.
        /// </summary>
        short HFlexGridToArray(ref Object fg, ref Object varArray, [Optional] ref System.Int32 lngStartRow, [Optional] ref System.Int16 lngStartCol, [Optional] System.Int32 lngEndRow, [Optional] System.Int16 lngEndCol);
        /// <summary>
        /// Same list and typing as HFlexGridToArray.
        /// </summary>
        short FlexGridToArray(ref Object fg, ref Object varArray, [Optional] ref System.Int32 lngStartRow, [Optional] ref System.Int16 lngStartCol, [Optional] System.Int32 lngEndRow, [Optional] System.Int16 lngEndCol);
        /// <summary>
        /// lngFillType is optional and by value.
        /// </summary>
        short AutoFillCells(ref String strSourceRange, ref String strDestinationRange, [Optional] Excel_OCX.FillType lngFillType);
        /// <summary>
        /// Up to three sort keys, each an Object followed by its own SortOrderType; only the first
        /// key is required.
        /// </summary>
        short SortRange(ref String strRange, ref Object varField1, [Optional] ref Excel_OCX.SortOrderType lngSortOrder1, [Optional] ref Object varField2, [Optional] ref Excel_OCX.SortOrderType lngSortOrder2, [Optional] ref Object varField3, [Optional] ref Excel_OCX.SortOrderType lngSortOrder3);
        /// <summary>
        /// Takes a range and a character string, both required.
        /// </summary>
        short AutoCompleteCells(ref String strRange, ref String strCharacters);
        /// <summary>
        /// Takes only a range string.
        /// </summary>
        short AdjustColumnWidths(ref String strRange);
        /// <summary>
        /// The block is given by a start row, a start column and an end row, with no end column;
        /// the empty-row and cell-value flags are optional.
        /// </summary>
        short ExcelToDictionary(ref Object dt, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// Same block arguments and flags as ExcelToDictionary, with a VBA.Collection target.
        /// </summary>
        short ExcelToCollection(ref VBA.Collection cl, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// The return type is short, so the ref Object argument is the only channel through which
        /// an object can reach the caller.
        /// </summary>
        short GetExcelObject(ref Object objExcelApp);
        short GetWorksheetObject(ref Object objExcelWorksheet);
        short GetWorkbookObject(ref Object objExcelWorkbook);
        /// <summary>
        /// Besides the ref Object, GetRangeObject needs the range string.
        /// </summary>
        short GetRangeObject(ref Object objExcelRange, ref String strRange);
        /// <summary>
        /// Returns a String rather than a short; the end row and column are optional, so a start
        /// cell alone is a complete call.
        /// </summary>
        System.String GetRange(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, [Optional] ref System.Int32 lngEndRow, [Optional] ref Excel_OCX.ColType lngEndCol);
        /// <summary>
        /// Takes only a MacroType value by ref.
        /// </summary>
        short RunWorkbookAutoMacro(ref Excel_OCX.MacroType lngMacro);
        /// <summary>
        /// The switch flag and form caption are optional, the same pair the other print members
        /// take.
        /// </summary>
        short PrintRange(ref String strRange, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption);
        /// <summary>
        /// Takes a column and a PageBreakType, both required and ref.
        /// </summary>
        short SetColumnPageBreak(ref Excel_OCX.ColType lngCol, ref Excel_OCX.PageBreakType lngPageBreak);
        /// <summary>
        /// No parameters.
        /// </summary>
        short ResetPageBreaks();
        /// <summary>
        /// Row counterpart of SetColumnPageBreak with the same PageBreakType.
        /// </summary>
        short SetRowPageBreak(ref System.Int32 lngRow, ref Excel_OCX.PageBreakType lngPageBreak);
        /// <summary>
        /// Takes only a range string.
        /// </summary>
        short SetPrintArea(ref String strRange);
        /// <summary>
        /// Same three arguments as PrintRange.
        /// </summary>
        short PrintPreviewRange(ref String strRange, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption);
        /// <summary>
        /// The workbook is an optional Object, so every argument here may be left out.
        /// </summary>
        short PrintWorkbook([Optional] ref Object varWorkbook, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption);
        short PrintPreviewWorkbook([Optional] ref Object varWorkbook, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption);
        /// <summary>
        /// Worksheet version of PrintWorkbook with the same optional trio.
        /// </summary>
        short PrintWorksheet([Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption);
        short PrintPreviewWorksheet([Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption);
        /// <summary>
        /// Row and column are by value here, as in the other list and collection writers, so the
        /// callee can't change the caller's position variables; the array and recordset writers
        /// take them by ref.
        /// </summary>
        short DictionaryToExcel(ref Object dt, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnIncludeKeys);
        /// <summary>
        /// lngDirection is an optional by-value DirectionType.
        /// </summary>
        short CollectionToExcel(ref VBA.Collection cl, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection);
        /// <summary>
        /// The margin value is a Double in inches, set for one MarginType per call.
        /// </summary>
        short SetMargin(ref Excel_OCX.MarginType lngMargin, ref System.Double dblInches);
        /// <summary>
        /// The percent is an Int16 by ref, the same shape ZoomWorksheet uses.
        /// </summary>
        short SetZoom(ref System.Int16 intZoomPercent);
        /// <summary>
        /// No parameters.
        /// </summary>
        short CheckSpelling();
        /// <summary>
        /// A TitleType value and a range string, both ref.
        /// </summary>
        short SetTitle(ref Excel_OCX.TitleType lngTitle, ref String strTitleRange);
        short SetHeadings(ref System.Boolean blnHeadings);
        short SetGridLines(ref System.Boolean blnGridLines);
        short SetOrientation(ref Excel_OCX.OrientationType lngOrientation);
        /// <summary>
        /// A CenterType value and a flag, both required.
        /// </summary>
        short CenterPage(ref Excel_OCX.CenterType lngCenter, ref System.Boolean blnCenter);
        /// <summary>
        /// The format is a string paired with the range.
        /// </summary>
        short SetCellFormats(ref String strRange, ref String strFormat);
        short SetTextHorizontal(ref String strRange, ref Excel_OCX.HorizontalTextType lngTextHorizontal);
        short SetTextVertical(ref String strRange, ref Excel_OCX.VerticalTextType lngTextVertical);
        short SetPattern(ref String strRange, ref Excel_OCX.PatternType lngPattern);
        short SetFontUnderline(ref String strRange, ref Excel_OCX.UnderlineType lngFontUnderline);
        /// <summary>
        /// lngFontStyle is by value, unlike the ref enums SetFontUnderline and SetPattern take.
        /// </summary>
        short SetFontStyle(ref String strRange, Excel_OCX.FontType lngFontStyle);
        /// <summary>
        /// Rows are shown and hidden by a single Int32.
        /// </summary>
        short UnhideRow(ref System.Int32 lngRow);
        short HideRow(ref System.Int32 lngRow);
        /// <summary>
        /// Columns are shown and hidden by a single ColType.
        /// </summary>
        short UnhideColumn(ref Excel_OCX.ColType lngCol);
        short HideColumn(ref Excel_OCX.ColType lngCol);
        /// <summary>
        /// Takes only a range string.
        /// </summary>
        short UnlockRange(ref String strRange);
        short LockRange(ref String strRange);
        short SetFont(ref String strRange, ref String strFontName);
        /// <summary>
        /// The colour is an Int32 by ref.
        /// </summary>
        short SetFontColor(ref String strRange, ref System.Int32 lngColor);
        /// <summary>
        /// Colour, line style and weight are all optional.
        /// </summary>
        short SetBorders(ref String strRange, [Optional] ref System.Int32 lngColor, [Optional] ref Excel_OCX.LineStyleType lngLineStyle, [Optional] ref Excel_OCX.WeightType lngWeight);
        /// <summary>
        /// Adds a by-value BorderType before the same optional colour, line style and weight that
        /// SetBorders takes.
        /// </summary>
        short SetBorder(ref String strRange, Excel_OCX.BorderType lngBorderIndex, [Optional] ref System.Int32 lngColor, [Optional] ref Excel_OCX.LineStyleType lngLineStyle, [Optional] ref Excel_OCX.WeightType lngWeight);
        /// <summary>
        /// Row height comes back as Int32, the same type SetRowHeight takes by ref.
        /// </summary>
        System.Int32 GetRowHeight(ref System.Int32 lngRow);
        short SetRowHeight(ref System.Int32 lngRow, ref System.Int32 lngHeight);
        /// <summary>
        /// Column width comes back as Int32, the same type SetColumnWidth takes by ref.
        /// </summary>
        System.Int32 GetColumnWidth(ref Excel_OCX.ColType lngCol);
        short SetColumnWidth(ref Excel_OCX.ColType lngCol, ref System.Int32 lngWidth);
        short SetColor(ref String strRange, ref System.Int32 lngColor);
        /// <summary>
        /// The special kind is by value and the on/off flag ref.
        /// </summary>
        short SetFontSpecial(ref System.String strRange, Excel_OCX.FontSpecialType lngFontSpecial, ref System.Boolean blnSetting);
        /// <summary>
        /// intFontSize is an Int16 passed by value.
        /// </summary>
        short SetFontSize(ref String strRange, System.Int16 intFontSize);
        /// <summary>
        /// Display type by value and headings flag by ref, the same mix as the other ToExcel
        /// writers.
        /// </summary>
        short RecordsetToExcel(ref Object objRecd, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnIncludeHeadings);
        /// <summary>
        /// Starts from a workbook file name and an SQL string instead of a cell block; the
        /// connection and recordset are both ref Objects.
        /// </summary>
        short ExcelToRecordset2(ref String strWorkbookFile, ref String strSQL, ref Object objConn, ref Object objRecd);
        /// <summary>
        /// blnOverwrite sits between the empty-row flags and blnCellValue, the same place
        /// ExcelToDatabaseTable puts it.
        /// </summary>
        short ExcelToRecordset(ref Object objConn, ref Object objRecd, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnOverwrite, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// Adds a DSN, table name and optional credentials to the same block-and-flags shape.
        /// </summary>
        short ExcelToDatabaseTable(ref String strDSN, ref String strTable, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref String strUserID, [Optional] ref String strPassword, [Optional] ref System.Boolean blnOverwrite, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// The display type is by value, between the ref position and the optional credentials.
        /// </summary>
        short DatabaseTableToExcel(ref String strDSN, ref String strSQL, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref String strUserID, [Optional] ref String strPassword, [Optional] ref System.Boolean blnIncludeHeadings);
        /// <summary>
        /// The memory members take no arguments and return Int32.
        /// </summary>
        System.Int32 ExcelsUsedMemory();
        System.Int32 ExcelsTotalMemory();
        System.Int32 ExcelsFreeMemory();
        /// <summary>
        /// The active-workbook and worksheet members take no arguments and return String.
        /// </summary>
        System.String ActiveWorkbookPath();
        System.String ActiveWorkbookName();
        System.String ActiveWorksheetName();
        /// <summary>
        /// One of two members returning void, along with CloseExcel.
        /// </summary>
        void AboutBox();
        /// <summary>
        /// lngCalculation is by value; the workbook is an optional ref Object.
        /// </summary>
        short SetCalculation(Excel_OCX.CalcType lngCalculation, [Optional] ref Object varWorkbook);
        /// <summary>
        /// Every argument is optional, including the source worksheet and target workbook.
        /// </summary>
        short CopyWorksheet([Optional] ref Object varWorksheet, [Optional] ref Excel_OCX.InsertType lngInsert, [Optional] ref String strWorksheet, [Optional] ref Object varWorkbook);
        /// <summary>
        /// A confirmation flag and form caption follow the optional worksheet and workbook.
        /// </summary>
        short DeleteWorksheet([Optional] ref Object varWorksheet, [Optional] ref Object varWorkbook, [Optional] ref System.Boolean blnConfirmMessage, [Optional] ref String strFormCaption);
        /// <summary>
        /// The template is an optional Object.
        /// </summary>
        short AddWorkbook([Optional] ref Object varTemplate);
        /// <summary>
        /// Name, insert position and workbook are all optional.
        /// </summary>
        short AddWorksheet([Optional] ref String strWorksheet, [Optional] ref Excel_OCX.InsertType lngInsert, [Optional] ref Object varWorkbook);
        /// <summary>
        /// Names come back through a ref Object array.
        /// </summary>
        short GetWorkbookNames(ref Object varArray);
        short GetWorksheetNames(ref Object varArray);
        /// <summary>
        /// Takes only a range string.
        /// </summary>
        short CalculateRange(ref String strRange);
        short UnhideWorksheet([Optional] ref Object varWorksheet);
        /// <summary>
        /// blnVeryHidden is an optional second flag after the worksheet.
        /// </summary>
        short HideWorksheet([Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnVeryHidden);
        short UnhideExcel();
        short HideExcel();
        /// <summary>
        /// Worksheet and workbook calculation each take an optional Object; CalculateWorkbooks
        /// takes none.
        /// </summary>
        short CalculateWorksheet([Optional] ref Object varWorksheet);
        short CalculateWorkbook([Optional] ref Object varWorkbook);
        short CalculateWorkbooks();
        /// <summary>
        /// The clear members each take only a range string.
        /// </summary>
        short ClearCellComments(ref String strRange);
        short ClearCellFormats(ref String strRange);
        short ClearCells(ref String strRange);
        /// <summary>
        /// The text is a ref string ahead of the cell address.
        /// </summary>
        short ExcelCellCommentsToText(ref String strText, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol);
        /// <summary>
        /// Adds an optional cell-value flag after the address.
        /// </summary>
        short ExcelCellToText(ref String strText, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// blnVisible is the optional last flag.
        /// </summary>
        short TextToExcelCellComments(ref String strText, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnVisible);
        /// <summary>
        /// IsEmptyRange and IsEmptyCell return short, not Boolean, so their result can't serve
        /// directly as a C# condition and must be compared.
        /// </summary>
        short IsEmptyRange(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol);
        short IsEmptyCell(ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol);
        /// <summary>
        /// The grid control is a ref Object followed by a full block and the three usual optional
        /// flags.
        /// </summary>
        short ExcelToFlexGrid(ref Object fg, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// The delimiter is an optional by-value string between the block and the flags.
        /// </summary>
        short ExcelToClipboardText(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// blnQuotes and a JustifyType come before blnCellValue.
        /// </summary>
        short ExcelToTextFile(ref String strTextFile, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnQuotes, [Optional] ref Excel_OCX.JustifyType lngJustify, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// blnExpandAll follows blnCellValue here, so blnCellValue is not the last argument.
        /// </summary>
        short ExcelToTreeView(ref Object tv, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue, [Optional] ref System.Boolean blnExpandAll);
        /// <summary>
        /// Row and column are by value; blnSuppressRows is the optional flag.
        /// </summary>
        short TreeViewToExcel(ref Object tv, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnSuppressRows);
        /// <summary>
        /// Same suppression flag as TreeViewToExcel, with an array target.
        /// </summary>
        short TreeViewToTwoDArray(ref Object tv, ref Object varArray, [Optional] ref System.Boolean blnSuppressRows);
        /// <summary>
        /// The full block is by ref, followed by the three usual optional flags.
        /// </summary>
        short ExcelToTwoDArray(ref Object varArray, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// Row and column are by value but lngItems is ref, so lngItems is the one count the callee
        /// can write back; the same pattern appears in the ExcelTo members for combo box, rich text
        /// box, text box, list view and list box.
        /// </summary>
        short ExcelToOneDArray(ref Object varArray, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// Every argument is optional, in workbook, password, write-reservation order.
        /// </summary>
        short SaveWorkbook([Optional] ref String strWorkbook, [Optional] ref String strPassword, [Optional] ref String strWriteResPassword);
        /// <summary>
        /// blnSave is required and ref, so a caller must pass a variable rather than a literal.
        /// </summary>
        short CloseWorkbook(ref System.Boolean blnSave);
        /// <summary>
        /// Workbook, worksheet and switch flag are all optional.
        /// </summary>
        short ActivateWorkbook([Optional] ref Object varWorkbook, [Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel);
        /// <summary>
        /// strSelectItem is a single optional string, where the list members take an Object of
        /// items.
        /// </summary>
        short ExcelToComboBox(ref Object cb, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref System.String strSelectItem, [Optional] ref System.Boolean blnCellValue);
        short ExcelToRichTextBox(ref Object tb, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// Row and column are ref here, unlike the other single-control readers that take them by
        /// value.
        /// </summary>
        short ExcelToMaskedTextBox(ref Object tb, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnCellValue);
        short ExcelToTextBox(ref Object tb, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// Column bounds come around the row: start column, row, end column.
        /// </summary>
        short DeleteRowDuplicates(ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngRow, ref Excel_OCX.ColType lngEndCol);
        /// <summary>
        /// Returns Int32 rather than a short; varRows is an optional ref Object after the
        /// empty-row, insert-rows and page-break flags.
        /// </summary>
        System.Int32 DeleteColumnDuplicates(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnInsertRows, [Optional] ref System.Boolean blnInsertPageBreaks, [Optional] ref Object varRows);
        /// <summary>
        /// The plain Insert aggregate members take a start row, a column and an end row, then
        /// layout options, an Int16 offset and a formula flag, all optional.
        /// </summary>
        short InsertAverages(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref String strInsertOnLeft, [Optional] ref String strTotalInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells);
        short InsertCounts(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref String strInsertOnLeft, [Optional] ref String strTotalInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells);
        /// <summary>
        /// The row highlight members take one row between two columns, then an optional pattern,
        /// font colour, colour and a strCell string.
        /// </summary>
        short HighlightMinInRow(ref System.Int32 lngMinRow, ref Excel_OCX.ColType lngStartCol, ref Excel_OCX.ColType lngEndCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref String strCell);
        short HighlightMaxInRow(ref System.Int32 lngMaxRow, ref Excel_OCX.ColType lngStartCol, ref Excel_OCX.ColType lngEndCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref String strCell);
        /// <summary>
        /// The column highlight members take a row span and one column, in start row, end row,
        /// column order.
        /// </summary>
        short HighlightMaxInCol(ref System.Int32 lngStartRow, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngMaxCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref String strCell);
        short HighlightMinInCol(ref System.Int32 lngStartRow, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngMinCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref String strCell);
        /// <summary>
        /// Pattern, font colour and colour are optional.
        /// </summary>
        short HighlightRange(ref String strRange, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor);
        /// <summary>
        /// Takes a start row, a group column and a value column, then highlight options and an
        /// optional varCells Object.
        /// </summary>
        short HighlightMins(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngMinCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref Object varCells);
        /// <summary>
        /// The HighlightDuplicates list plus a trailing blnStopAtEmptyRow.
        /// </summary>
        short HighlightDuplicateRows(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnBinaryCompare, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref Object varCells, [Optional] ref System.Boolean blnStopAtEmptyRow);
        short HighlightDuplicates(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnBinaryCompare, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref Object varCells);
        short HighlightMaxs(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngMaxCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref Object varCells);
        /// <summary>
        /// The numbered Insert aggregate members take a start row, a group column, a value column
        /// and a required Int16 offset, then optional total and formula flags.
        /// </summary>
        short InsertMaxs2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngMaxCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells);
        short InsertMaxs(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref String strInsertOnLeft, [Optional] ref String strTotalInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells);
        short InsertMins2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngMinCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells);
        short InsertMins(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref String strInsertOnLeft, [Optional] ref String strTotalInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells);
        short InsertSums2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngSumCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells);
        short InsertCounts2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngCountCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells);
        short InsertAverages2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngAvgCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells);
        /// <summary>
        /// Unlike the other numbered Insert members, this one has no blnUseFormula.
        /// </summary>
        short InsertStandardDeviations2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngStdDevCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref Object varCells);
        /// <summary>
        /// Lacks the total flags, the total-label string and blnUseFormula that the other plain
        /// Insert members take.
        /// </summary>
        short InsertStandardDeviations(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref String strInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref Object varCells);
        short InsertSums(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref String strInsertOnLeft, [Optional] ref String strTotalInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells);
        /// <summary>
        /// varSelectItems is an optional Object, and display type is by value.
        /// </summary>
        short ExcelToListView(ref Object lv, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref Object varSelectItems, [Optional] ref System.Boolean blnCellValue);
        short ExcelToListBox(ref Object lb, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref Object varSelectItems, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// Row and column are ref, as for the masked text box.
        /// </summary>
        short ExcelToLabel(ref Object lbl, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnCellValue);
        /// <summary>
        /// Takes no source argument; row and column are by value and the multi-line flag is
        /// optional.
        /// </summary>
        short ClipboardTextToExcel(System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnMultiLineText, [Optional] Excel_OCX.DirectionType lngDirection);
        /// <summary>
        /// The delimiter and display type are by value, blnRemoveQuotes by ref.
        /// </summary>
        short TextFileToExcel(ref String strTextFile, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] System.String strDelimiter, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnRemoveQuotes);
        short DataGridToExcel(ref Object dg, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnIncludeHeadings);
        short HFlexGridToExcel(ref Object fg, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Int32 lngStartRow, [Optional] ref System.Int16 lngStartCol, [Optional] System.Int32 lngEndRow, [Optional] System.Int16 lngEndCol);
        short FlexGridToExcel(ref Object fg, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Int32 lngStartRow, [Optional] ref System.Int16 lngStartCol, [Optional] System.Int32 lngEndRow, [Optional] System.Int16 lngEndCol);
        /// <summary>
        /// blnSelectedOnly is optional.
        /// </summary>
        short FileListBoxToOneDArray(ref Object flb, ref Object varArray, [Optional] ref System.Boolean blnSelectedOnly);
        short FileListBoxToExcel(ref Object flb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnSelectedOnly);
        short DirListBoxToOneDArray(ref Object dlb, ref Object varArray);
        short DirListBoxToExcel(ref Object dlb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnSelectedOnly);
        short DriveListBoxToExcel(ref Object dlb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnSelectedOnly);
        short DriveListBoxToOneDArray(ref Object dlb, ref Object varArray);
        /// <summary>
        /// Row and column are by ref, unlike most single-control writers.
        /// </summary>
        short LabelToExcel(ref Object lbl, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol);
        short ComboBoxToExcel(ref Object cb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnSelectedOnly);
        short ListViewToExcel(ref Object lv, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnSelectedOnly, [Optional] ref System.Boolean blnIncludeHeadings);
        short ListBoxToExcel(ref Object lb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnSelectedOnly);
        short RichTextBoxToExcel(ref Object tb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection);
        short MaskedTextBoxToExcel(ref Object tb, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol);
        short TextBoxToExcel(ref Object tb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection);
        /// <summary>
        /// The delimiter is an optional by-value string and blnQuotes an optional ref flag.
        /// </summary>
        short TwoDArrayToTextFile(ref Object varArray, ref String strTextFile, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnQuotes);
        /// <summary>
        /// varSelectItems is an optional Object.
        /// </summary>
        short TwoDArrayToListView(ref Object varArray, ref Object lv, [Optional] ref Object varSelectItems);
        short TwoDArrayToCollection(ref Object varArray, ref VBA.Collection cl);
        short TwoDArrayToDictionary(ref Object varArray, ref Object dt);
        short TwoDArrayToFlexGrid(ref Object varArray, ref Object fg);
        short TwoDArrayToTreeView(ref Object varArray, ref Object tv, [Optional] ref System.Boolean blnExpandAll);
        /// <summary>
        /// blnFixData is an optional ref flag shared with OneDArrayToExcel and ThreeDArrayToExcel.
        /// </summary>
        short TwoDArrayToExcel(ref Object varArray, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnFixData);
        short OneDArrayToExcel(ref Object varArray, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnFixData);
        /// <summary>
        /// The new name comes first and is required; worksheet and switch flag are optional.
        /// </summary>
        short NameWorksheet(ref String strNewName, [Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel);
        short ActivateWorksheet(ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel);
        /// <summary>
        /// Takes no arguments and returns Int32.
        /// </summary>
        System.Int32 WorksheetCount();
        short SwitchToExcel();
        /// <summary>
        /// Returns void, so unlike CloseWorkbook it gives the caller no value back; blnSave is ref
        /// in both.
        /// </summary>
        void CloseExcel(ref System.Boolean blnSave);
        /// <summary>
        /// The text and delimiter are by value, as in MultiLineTextToOneDArray.
        /// </summary>
        short MultiLineTextToExcel(System.String strText, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] System.String strDelimiter, [Optional] Excel_OCX.DirectionType lngDirection);
        /// <summary>
        /// All three arguments are required and ref.
        /// </summary>
        short SingleLineTextToExcel(ref String strText, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol);
        /// <summary>
        /// Every parameter is optional, including the workbook name.
        /// </summary>
        short OpenWorkbook([Optional] ref String strWorkbook, [Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strPassword, [Optional] ref String strWriteResPassword, [Optional] ref String strFormCaption, [Optional] ref System.Boolean blnHideExcel);
        /// <summary>
        /// Case sensitivity, CellDataType, CellPartType and strCell are all optional.
        /// </summary>
        short FindInWorksheet(ref String strTextToFind, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref String strCell);
        short FindInRange(ref String strRange, ref String strTextToFind, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref String strCell);
        /// <summary>
        /// Replace variants return Int32 and put lngPattern after blnReplaceAll; the highlight
        /// variants put it before the cell data type, so positional arguments don't carry over
        /// between the two.
        /// </summary>
        System.Int32 FindInWorksheetAndReplace(ref String strTextToFind, ref String strReplaceWithText, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref System.Boolean blnReplaceAll, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref Object varCells);
        System.Int32 FindInRangeAndReplace(ref String strRange, ref String strTextToFind, ref String strReplaceWithText, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref System.Boolean blnReplaceAll, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref Object varCells);
        /// <summary>
        /// lngPattern comes right after blnCaseSensitive here.
        /// </summary>
        System.Int32 FindInWorksheetAndHighlight(ref String strTextToFind, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref Object varCells);
        System.Int32 FindInRangeAndHighlight(ref String strRange, ref String strTextToFind, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref Object varCells);
        /// <summary>
        /// lngRow is by value while lngCol is ref.
        /// </summary>
        short InsertHyperlinks(ref Object varArray, System.Int32 lngRow, ref Excel_OCX.ColType lngCol);
        /// <summary>
        /// Screen tip and display text are optional.
        /// </summary>
        short InsertHyperlink(ref String strRange, ref String strAddress, [Optional] ref String strScreenTip, [Optional] ref String strDisplayText);
        /// <summary>
        /// Credentials are required strings and the recipients an untyped Object; subject and
        /// receipt flag are optional.
        /// </summary>
        short EmailWorkbook(ref String strUsername, ref String strPassword, ref Object varRecipients, [Optional] ref String strSubject, [Optional] ref System.Boolean blnReturnReceipt);
        /// <summary>
        /// Takes a file path and a recordset Object.
        /// </summary>
        short XMLFileToRecordset(ref String strXMLFile, ref Object objRecd);
        short XMLFileToArray(ref String strXMLFile, ref Object varArray, [Optional] ref System.Boolean blnIncludeHeadings);
        /// <summary>
        /// Display type by value, headings flag by ref.
        /// </summary>
        short XMLFileToExcel(ref String strXMLFile, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnIncludeHeadings);
        /// <summary>
        /// The only member returning Boolean; IsExcelAvailable returns a String instead.
        /// </summary>
        System.Boolean IsExcelUp();
        System.String IsExcelAvailable();
        /// <summary>
        /// The only member returning Object; GetCellText takes the same range argument and returns
        /// String.
        /// </summary>
        System.Object GetCellValue(ref String strRange);
        System.String GetCellText(ref String strRange);
        /// <summary>
        /// Properties come back through the ref Object.
        /// </summary>
        short GetCellProperties(ref String strRange, ref Object varArray);
    }

    /// <summary>
    /// The control's event interface; the control raises no events that the wrappers use.
    /// </summary>
    public interface __ExcelOCX
    {
    }

    /// <summary>
    /// Has no members, like __ExcelOCX, so nothing can be subscribed to through it.
    /// </summary>
    public interface __ExcelOCX_Event
    {
    }

    internal sealed partial class __ExcelOCX_EventProvider
    {
        /// <summary>
        /// Unadvises every sink that Init's connection point holds and lets the point go; Dispose
        /// calls it.
        /// </summary>
#pragma warning disable 465
        public void Finalize() {
#pragma warning restore 465
            // Returns early when no connection point is held, which covers a provider that never
            // got one and any call after this one has already nulled the field.
            if (this.m_ConnectionPoint == null)
                return;
            // Unadvises each sink with the cookie it stored, casting each element to
            // __ExcelOCX_SinkHelper; if Unadvise throws, the loop stops, the list is not cleared
            // and the field keeps its value, so a later call starts again from the first sink.
            foreach (__ExcelOCX_SinkHelper sink in this.m_aEventSinkHelpers)
                this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
            // Cleared after enumeration ends, so the list isn't modified mid-loop; afterwards no
            // stale cookie remains for a later run.
            this.m_aEventSinkHelpers.Clear();
            // Drops this provider's reference to the runtime callable wrapper; it comes after the
            // loop because every Unadvise goes through this same object.
            Marshal.ReleaseComObject(this.m_ConnectionPoint);
            // Nulling the field lets the guard above turn any repeat call into a return.
            this.m_ConnectionPoint = null;
        }
    }
}
