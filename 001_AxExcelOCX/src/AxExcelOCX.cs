/*
 * Hosts one ActiveX control in a Windows Forms AxHost so .NET code can reach the control's
 * spreadsheet, document, array and list conversion routines through ordinary virtual methods.
 * AxHost calls AttachInterfaces, which casts the created control to its typed COM interface and
 * stores it in the ocx field. Every public method other than the constructor then checks that
 * field, throws InvalidActiveXStateException while it is null, and otherwise forwards its
 * arguments in declared order to the matching interface member, handing back the control's result
 * unchanged. Events run the other way: CreateSink joins a multicaster object to the control's
 * event interface through a connection point cookie, which DetachSink disconnects, and all three
 * lifecycle overrides discard any exception they meet.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using VBA;


namespace AxExcel_OCX
{
	/// <summary>
	/// Declares the COM class this wrapper hosts. The base constructor below receives the same GUID
	/// without braces and uses it to create the control, so editing one of the two without the
	/// other leaves them naming different classes.
	/// </summary>
	[AxHost.ClsidAttribute("{b183f32c-2d90-4ca1-bf82-553e65178d81}")]	
	[DesignTimeVisible(true)]
	public class AxExcelOCX : AxHost
	{		
		/// <summary>
		/// Typed view of the hosted control, assigned only in AttachInterfaces. It is null before
		/// that override runs and stays null if the cast there throws, which is why each wrapper
		/// checks it before calling through it.
		/// </summary>
		private Excel_OCX._ExcelOCX ocx;

        /// <summary>
        /// Sink object that the connection point in CreateSink delivers control events to; it is
        /// built with a reference back to this host so it can raise them on the right instance.
        /// </summary>
        private AxExcelOCXEventMulticaster   eventMulticaster;   
        /// <summary>
        /// Handle on the event connection made in CreateSink, kept so DetachSink can disconnect it.
        /// It is never assigned when CreateSink's try block throws before reaching that assignment.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;            		
        
	    /// <summary>
	    /// Hands the class identifier to AxHost, which creates the ActiveX control from it. The
	    /// body stays empty because the typed interface is only obtained later, in
	    /// AttachInterfaces, once the control exists.
	    /// </summary>
	    public AxExcelOCX() : base("b183f32c-2d90-4ca1-bf82-553e65178d81") { }

		/// <summary>
		/// The array and the sort-order array are both by ref, so if the control assigns a new
		/// object to either, the caller's variable sees it afterwards. Note that sortOrder is typed
		/// Object[] while arrArray is a plain Object, so only the second argument gets an
		/// element-type check from the compiler.
		/// </summary>
		public virtual short SortTwoDArray(ref Object arrArray, ref Object[] sortOrder)
		{
			// Guard repeated in every wrapper: calling through a null ocx would raise a
			// NullReferenceException, so the call is refused up front with an
			// InvalidActiveXStateException that names this method and marks the attempt as a
			// method invoke. The name is a hand-written literal, so renaming a method means
			// editing its literal as well.
			if (ocx == null)
				throw new InvalidActiveXStateException("SortTwoDArray", ActiveXInvokeKind.MethodInvoke);
			// Nothing here catches exceptions from the control; any COM failure propagates
			// straight to the caller, and the same holds for every forwarding call below.
			return ocx.SortTwoDArray(ref arrArray, ref sortOrder);
		}
		
		/// <summary>
		/// strText is a ref String, so whatever string the control assigns to it is what the caller
		/// reads back. The end-of-array character and the quoting flag carry the Optional attribute
		/// but are still forwarded as the values the caller supplied.
		/// </summary>
		public virtual short OneDArrayToText(ref Object varArray, ref String strText, ref String strEndOfRowChar, [Optional] ref String strEndOfArrayChar, [Optional] ref System.Boolean blnQuotes)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("OneDArrayToText", ActiveXInvokeKind.MethodInvoke);
			return ocx.OneDArrayToText(ref varArray, ref strText, ref strEndOfRowChar, ref strEndOfArrayChar, ref blnQuotes);
		}
		
		/// <summary>
		/// Same forwarding pattern as OneDArrayToText with a delimiter inserted between the output
		/// string and the row terminator. All arguments are positional, so the order here must
		/// match the interface member exactly; swapping two adjacent strings would still compile.
		/// </summary>
		public virtual short TwoDArrayToText(ref Object varArray, ref String strText, ref String strDelimiter, ref String strEndOfRowChar, [Optional] ref System.Boolean blnQuotes)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TwoDArrayToText", ActiveXInvokeKind.MethodInvoke);
			return ocx.TwoDArrayToText(ref varArray, ref strText, ref strDelimiter, ref strEndOfRowChar, ref blnQuotes);
		}
		
		/// <summary>
		/// Forwards twenty-one ref arguments one for one. Because every parameter is by ref, each
		/// argument a C# caller supplies must be an assignable variable, not a literal, including
		/// the purely cosmetic formatting settings such as font, size and border flags.
		/// </summary>
		public virtual short OneDArrayToWord(ref Object varArray, [Optional] ref String strDocument, [Optional] ref System.Boolean blnSave, [Optional] ref System.Boolean blnClose, [Optional] ref Excel_OCX.TableType lngTableType, [Optional] ref System.Boolean blnBold, [Optional] ref String strFont, [Optional] ref System.Int16 intSize, [Optional] ref System.Int16 intSpaceAfter, [Optional] ref Excel_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref System.Int16 intColumnWidth, [Optional] ref System.Boolean blnBorders, [Optional] ref System.Boolean blnShading, [Optional] ref System.Boolean blnFont, [Optional] ref System.Boolean blnColor, [Optional] ref System.Boolean blnHeadingRows, [Optional] ref System.Boolean blnLastRow, [Optional] ref System.Boolean blnFirstColumn, [Optional] ref System.Boolean blnLastColumn, [Optional] ref System.Boolean blnAutoFit, [Optional] ref Excel_OCX.OrientationType lngPageOrientation)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("OneDArrayToWord", ActiveXInvokeKind.MethodInvoke);
			return ocx.OneDArrayToWord(ref varArray, ref strDocument, ref blnSave, ref blnClose, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngPageOrientation);
		}
		
		/// <summary>
		/// Forwards ten ref arguments beginning with the text itself. Alignment and orientation use
		/// the interop enum types, so a plain integer needs an explicit cast before it can be
		/// passed, while size and spacing are Int16 values.
		/// </summary>
		public virtual short TextToWord(ref String strText, [Optional] ref String strDocument, [Optional] ref System.Boolean blnSave, [Optional] ref System.Boolean blnClose, [Optional] ref System.Boolean blnBold, [Optional] ref String strFont, [Optional] ref System.Int16 intSize, [Optional] ref System.Int16 intSpaceAfter, [Optional] ref Excel_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Excel_OCX.OrientationType lngPageOrientation)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TextToWord", ActiveXInvokeKind.MethodInvoke);
			return ocx.TextToWord(ref strText, ref strDocument, ref blnSave, ref blnClose, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngPageOrientation);
		}
		
		/// <summary>
		/// Parameter list and forwarding mirror OneDArrayToWord argument for argument; only the
		/// interface member invoked differs, so the two wrappers read the same way to a caller.
		/// </summary>
		public virtual short TwoDArrayToWord(ref Object varArray, [Optional] ref String strDocument, [Optional] ref System.Boolean blnSave, [Optional] ref System.Boolean blnClose, [Optional] ref Excel_OCX.TableType lngTableType, [Optional] ref System.Boolean blnBold, [Optional] ref String strFont, [Optional] ref System.Int16 intSize, [Optional] ref System.Int16 intSpaceAfter, [Optional] ref Excel_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref System.Int16 intColumnWidth, [Optional] ref System.Boolean blnBorders, [Optional] ref System.Boolean blnShading, [Optional] ref System.Boolean blnFont, [Optional] ref System.Boolean blnColor, [Optional] ref System.Boolean blnHeadingRows, [Optional] ref System.Boolean blnLastRow, [Optional] ref System.Boolean blnFirstColumn, [Optional] ref System.Boolean blnLastColumn, [Optional] ref System.Boolean blnAutoFit, [Optional] ref Excel_OCX.OrientationType lngPageOrientation)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TwoDArrayToWord", ActiveXInvokeKind.MethodInvoke);
			return ocx.TwoDArrayToWord(ref varArray, ref strDocument, ref blnSave, ref blnClose, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngPageOrientation);
		}
		
		/// <summary>
		/// The record source is a plain Object, so no type check happens on the .NET side. The
		/// extra heading flag sits before the document name, which shifts every later argument one
		/// place compared with the array-to-Word wrappers, making twenty-two in all.
		/// </summary>
		public virtual short RecordsetToWord(ref Object objRecd, [Optional] ref System.Boolean blnIncludeHeadings, [Optional] ref String strDocument, [Optional] ref System.Boolean blnSave, [Optional] ref System.Boolean blnClose, [Optional] ref Excel_OCX.TableType lngTableType, [Optional] ref System.Boolean blnBold, [Optional] ref String strFont, [Optional] ref System.Int16 intSize, [Optional] ref System.Int16 intSpaceAfter, [Optional] ref Excel_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref System.Int16 intColumnWidth, [Optional] ref System.Boolean blnBorders, [Optional] ref System.Boolean blnShading, [Optional] ref System.Boolean blnFont, [Optional] ref System.Boolean blnColor, [Optional] ref System.Boolean blnHeadingRows, [Optional] ref System.Boolean blnLastRow, [Optional] ref System.Boolean blnFirstColumn, [Optional] ref System.Boolean blnLastColumn, [Optional] ref System.Boolean blnAutoFit, [Optional] ref Excel_OCX.OrientationType lngPageOrientation)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("RecordsetToWord", ActiveXInvokeKind.MethodInvoke);
			return ocx.RecordsetToWord(ref objRecd, ref blnIncludeHeadings, ref strDocument, ref blnSave, ref blnClose, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngPageOrientation);
		}
		
		/// <summary>
		/// Forwards with no arguments and returns the control's short as received.
		/// </summary>
		public virtual short InsertPageBreakInWord()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertPageBreakInWord", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertPageBreakInWord();
		}
		
		/// <summary>
		/// Rows are Int32 and columns are Excel_OCX.ColType here. The page-break
		/// kind is optional.
		/// </summary>
		public virtual short InsertPageBreak(ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref Excel_OCX.XLPageBreakType lngPageBreak)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertPageBreak", ActiveXInvokeKind.MethodInvoke);
			// Forwards row, column and break kind in the same order they are declared; the break
			// kind is a ref to an XLPageBreakType variable like the other two.
			return ocx.InsertPageBreak(ref lngRow, ref lngCol, ref lngPageBreak);
		}
		
		/// <summary>
		/// inet is typed Object, so whatever the caller passes reaches the control without any .NET
		/// type check. Host, remote directory and both file names are required ref strings; user
		/// name and password carry the Optional attribute and follow last.
		/// </summary>
		public virtual short DownloadFile(ref Object inet, ref String strRemoteHost, ref String strRemoteDirectory, ref String strLocalFile, ref String strRemoteFile, [Optional] ref String strUsername, [Optional] ref String strUserPassword)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DownloadFile", ActiveXInvokeKind.MethodInvoke);
			return ocx.DownloadFile(ref inet, ref strRemoteHost, ref strRemoteDirectory, ref strLocalFile, ref strRemoteFile, ref strUsername, ref strUserPassword);
		}
		
		/// <summary>
		/// Takes exactly the same seven arguments in the same order as DownloadFile and forwards
		/// them to the upload member, so the two wrappers are distinguished only by which interface
		/// member they call.
		/// </summary>
		public virtual short UploadFile(ref Object inet, ref String strRemoteHost, ref String strRemoteDirectory, ref String strLocalFile, ref String strRemoteFile, [Optional] ref String strUsername, [Optional] ref String strUserPassword)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("UploadFile", ActiveXInvokeKind.MethodInvoke);
			return ocx.UploadFile(ref inet, ref strRemoteHost, ref strRemoteDirectory, ref strLocalFile, ref strRemoteFile, ref strUsername, ref strUserPassword);
		}
		
		/// <summary>
		/// Forwards eighteen arguments. Table alignment and cell alignment share the TableAlignType
		/// enum, so passing them in swapped positions compiles without complaint; border width,
		/// cell spacing, padding and width percentage are all Int16.
		/// </summary>
		public virtual short TwoDArrayToHTMLFile(ref Object varArray, ref String strHTMLFile, [Optional] ref String strPageHeading, [Optional] ref String strPageTitle, [Optional] ref String strPageBackground, [Optional] ref String strPageBackgroundColor, [Optional] ref Excel_OCX.TableAlignType lngTableAlign, [Optional] ref String strBackground, [Optional] ref String strBackgroundColor, [Optional] ref System.Int16 intBorder, [Optional] ref String strBorderColor, [Optional] ref System.Int16 intCellSpacing, [Optional] ref System.Int16 intCellPadding, [Optional] ref System.Int16 intWidthPct, [Optional] ref Excel_OCX.TableAlignType lngTableCellAlign, [Optional] ref System.Boolean blnWrapCellData, [Optional] ref System.Boolean blnBoldFirstRow, [Optional] ref System.Boolean blnBoldFirstColumn)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TwoDArrayToHTMLFile", ActiveXInvokeKind.MethodInvoke);
			return ocx.TwoDArrayToHTMLFile(ref varArray, ref strHTMLFile, ref strPageHeading, ref strPageTitle, ref strPageBackground, ref strPageBackgroundColor, ref lngTableAlign, ref strBackground, ref strBackgroundColor, ref intBorder, ref strBorderColor, ref intCellSpacing, ref intCellPadding, ref intWidthPct, ref lngTableCellAlign, ref blnWrapCellData, ref blnBoldFirstRow, ref blnBoldFirstColumn);
		}
		
		/// <summary>
		/// Drops the four page-level settings of TwoDArrayToHTMLFile and replaces the file path
		/// with strTable, a ref string through which any text the control assigns reaches the
		/// caller; fourteen arguments are forwarded.
		/// </summary>
		public virtual short TwoDArrayToHTMLTable(ref Object varArray, ref String strTable, [Optional] ref Excel_OCX.TableAlignType lngTableAlign, [Optional] ref String strBackground, [Optional] ref String strBackgroundColor, [Optional] ref System.Int16 intBorder, [Optional] ref String strBorderColor, [Optional] ref System.Int16 intCellSpacing, [Optional] ref System.Int16 intCellPadding, [Optional] ref System.Int16 intWidthPct, [Optional] ref Excel_OCX.TableAlignType lngTableCellAlign, [Optional] ref System.Boolean blnWrapCellData, [Optional] ref System.Boolean blnBoldFirstRow, [Optional] ref System.Boolean blnBoldFirstColumn)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TwoDArrayToHTMLTable", ActiveXInvokeKind.MethodInvoke);
			return ocx.TwoDArrayToHTMLTable(ref varArray, ref strTable, ref lngTableAlign, ref strBackground, ref strBackgroundColor, ref intBorder, ref strBorderColor, ref intCellSpacing, ref intCellPadding, ref intWidthPct, ref lngTableCellAlign, ref blnWrapCellData, ref blnBoldFirstRow, ref blnBoldFirstColumn);
		}
		
		/// <summary>
		/// Same as TwoDArrayToHTMLFile minus the final first-column bold flag, giving seventeen
		/// forwarded arguments in the same order.
		/// </summary>
		public virtual short OneDArrayToHTMLFile(ref Object varArray, ref String strHTMLFile, [Optional] ref String strPageHeading, [Optional] ref String strPageTitle, [Optional] ref String strPageBackground, [Optional] ref String strPageBackgroundColor, [Optional] ref Excel_OCX.TableAlignType lngTableAlign, [Optional] ref String strBackground, [Optional] ref String strBackgroundColor, [Optional] ref System.Int16 intBorder, [Optional] ref String strBorderColor, [Optional] ref System.Int16 intCellSpacing, [Optional] ref System.Int16 intCellPadding, [Optional] ref System.Int16 intWidthPct, [Optional] ref Excel_OCX.TableAlignType lngTableCellAlign, [Optional] ref System.Boolean blnWrapCellData, [Optional] ref System.Boolean blnBoldFirstRow)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("OneDArrayToHTMLFile", ActiveXInvokeKind.MethodInvoke);
			return ocx.OneDArrayToHTMLFile(ref varArray, ref strHTMLFile, ref strPageHeading, ref strPageTitle, ref strPageBackground, ref strPageBackgroundColor, ref lngTableAlign, ref strBackground, ref strBackgroundColor, ref intBorder, ref strBorderColor, ref intCellSpacing, ref intCellPadding, ref intWidthPct, ref lngTableCellAlign, ref blnWrapCellData, ref blnBoldFirstRow);
		}
		
		/// <summary>
		/// Counterpart of TwoDArrayToHTMLTable without the first-column bold flag; thirteen
		/// arguments are forwarded.
		/// </summary>
		public virtual short OneDArrayToHTMLTable(ref Object varArray, ref String strTable, [Optional] ref Excel_OCX.TableAlignType lngTableAlign, [Optional] ref String strBackground, [Optional] ref String strBackgroundColor, [Optional] ref System.Int16 intBorder, [Optional] ref String strBorderColor, [Optional] ref System.Int16 intCellSpacing, [Optional] ref System.Int16 intCellPadding, [Optional] ref System.Int16 intWidthPct, [Optional] ref Excel_OCX.TableAlignType lngTableCellAlign, [Optional] ref System.Boolean blnWrapCellData, [Optional] ref System.Boolean blnBoldFirstRow)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("OneDArrayToHTMLTable", ActiveXInvokeKind.MethodInvoke);
			return ocx.OneDArrayToHTMLTable(ref varArray, ref strTable, ref lngTableAlign, ref strBackground, ref strBackgroundColor, ref intBorder, ref strBorderColor, ref intCellSpacing, ref intCellPadding, ref intWidthPct, ref lngTableCellAlign, ref blnWrapCellData, ref blnBoldFirstRow);
		}
		
		/// <summary>
		/// The row is an Int32 and the column a ColType, both by ref, followed by an optional flag;
		/// the control receives them in that order.
		/// </summary>
		public virtual short ActivateCell(ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnSwitchToExcel)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ActivateCell", ActiveXInvokeKind.MethodInvoke);
			return ocx.ActivateCell(ref lngRow, ref lngCol, ref blnSwitchToExcel);
		}
		
		/// <summary>
		/// Argument-free counterpart of SplitWindow; forwards directly and returns the control's
		/// short.
		/// </summary>
		public virtual short UnsplitWindow()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("UnsplitWindow", ActiveXInvokeKind.MethodInvoke);
			return ocx.UnsplitWindow();
		}
		
		/// <summary>
		/// Both coordinates are by ref; the control receives the row first and the column second.
		/// </summary>
		public virtual short SplitWindow(ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SplitWindow", ActiveXInvokeKind.MethodInvoke);
			return ocx.SplitWindow(ref lngRow, ref lngCol);
		}
		
		/// <summary>
		/// Argument-free counterpart of FreezePanes; it takes no coordinates.
		/// </summary>
		public virtual short UnfreezePanes()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("UnfreezePanes", ActiveXInvokeKind.MethodInvoke);
			return ocx.UnfreezePanes();
		}
		
		/// <summary>
		/// Takes two coordinate pairs, the freeze position and an optional scroll position, each an
		/// Int32 row followed by a ColType column, and forwards all four in declared order.
		/// </summary>
		public virtual short FreezePanes(ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Int32 lngScrollRow, [Optional] ref Excel_OCX.ColType lngScrollCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("FreezePanes", ActiveXInvokeKind.MethodInvoke);
			return ocx.FreezePanes(ref lngRow, ref lngCol, ref lngScrollRow, ref lngScrollCol);
		}

		/// <summary>
		/// tv is an Object, so the tree view instance goes to the control as is; the file path and
		/// the expand flag are by ref.
		/// </summary>
		public virtual short XMLFileToTreeView(ref String strXMLFile, ref Object tv, [Optional] ref System.Boolean blnExpandAll)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("XMLFileToTreeView", ActiveXInvokeKind.MethodInvoke);
			return ocx.XMLFileToTreeView(ref strXMLFile, ref tv, ref blnExpandAll);
		}
		
		/// <summary>
		/// The connection and the three field lists are Object, leaving their shape entirely to the
		/// control. Apart from that first argument, the signature matches CreatePivotTable: target
		/// range, the three field lists, an optional table name and three flags.
		/// </summary>
		public virtual short CreatePivotTableFromDB(ref Object arrConnection, ref String strTargetRange, ref Object arrRowFields, ref Object arrColumnFields, ref Object arrPivotFields, [Optional] ref String strTableName, [Optional] ref System.Boolean blnRowTotals, [Optional] ref System.Boolean blnColumnTotals, [Optional] ref System.Boolean blnSaveData)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CreatePivotTableFromDB", ActiveXInvokeKind.MethodInvoke);
			return ocx.CreatePivotTableFromDB(ref arrConnection, ref strTargetRange, ref arrRowFields, ref arrColumnFields, ref arrPivotFields, ref strTableName, ref blnRowTotals, ref blnColumnTotals, ref blnSaveData);
		}
		
		/// <summary>
		/// Identical to CreatePivotTableFromDB except that the source is a ref string instead of an
		/// Object; nine arguments are forwarded.
		/// </summary>
		public virtual short CreatePivotTable(ref String strSourceRange, ref String strTargetRange, ref Object arrRowFields, ref Object arrColumnFields, ref Object arrPivotFields, [Optional] ref String strTableName, [Optional] ref System.Boolean blnRowTotals, [Optional] ref System.Boolean blnColumnTotals, [Optional] ref System.Boolean blnSaveData)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CreatePivotTable", ActiveXInvokeKind.MethodInvoke);
			return ocx.CreatePivotTable(ref strSourceRange, ref strTargetRange, ref arrRowFields, ref arrColumnFields, ref arrPivotFields, ref strTableName, ref blnRowTotals, ref blnColumnTotals, ref blnSaveData);
		}
		
		/// <summary>
		/// lngDisplay is taken and forwarded by value, unlike its neighbours, so nothing the
		/// control does to it can come back to the caller; the array, row, column and fix-data flag
		/// are all by ref.
		/// </summary>
		public virtual short ThreeDArrayToExcel(ref Object varArray, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnFixData)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ThreeDArrayToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.ThreeDArrayToExcel(ref varArray, ref lngRow, ref lngCol, lngDisplay, ref blnFixData);
		}
		
		/// <summary>
		/// Start and end coordinates plus an Int16 sheet count are by ref. varArray is also by ref,
		/// so a replacement array the control assigns reaches the caller's variable.
		/// </summary>
		public virtual short ExcelToThreeDArray(ref Object varArray, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, ref System.Int16 intSheets, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToThreeDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToThreeDArray(ref varArray, ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, ref intSheets, ref blnCellValue);
		}
		
		/// <summary>
		/// Three ref strings forwarded in order: output path, range, and the distiller setting that
		/// carries the Optional attribute.
		/// </summary>
		public virtual short CreatePDFUsingDistiller(ref String strPDFFile, ref String strRange, [Optional] ref String strDistiller)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CreatePDFUsingDistiller", ActiveXInvokeKind.MethodInvoke);
			return ocx.CreatePDFUsingDistiller(ref strPDFFile, ref strRange, ref strDistiller);
		}
		
		/// <summary>
		/// Twelve arguments: source and target paths, font name, Int16 size and rotation, Single
		/// width and height, then five document property strings, all by ref.
		/// </summary>
		public virtual short CreatePDFFromFile(ref String strTextFile, ref String strPDFFile, [Optional] ref String strFontName, [Optional] ref System.Int16 intFontSize, [Optional] ref System.Int16 intRotation, [Optional] ref System.Single sngWidth, [Optional] ref System.Single sngHeight, [Optional] ref String strAuthor, [Optional] ref String strCreator, [Optional] ref String strKeywords, [Optional] ref String strSubject, [Optional] ref String strTitle)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CreatePDFFromFile", ActiveXInvokeKind.MethodInvoke);
			return ocx.CreatePDFFromFile(ref strTextFile, ref strPDFFile, ref strFontName, ref intFontSize, ref intRotation, ref sngWidth, ref sngHeight, ref strAuthor, ref strCreator, ref strKeywords, ref strSubject, ref strTitle);
		}
		
		/// <summary>
		/// Shares the last ten arguments with CreatePDFFromFile, but the leading source path is
		/// replaced by a boolean flag, so the output path moves to the first position.
		/// </summary>
		public virtual short CreatePDF(ref String strPDFFile, [Optional] ref System.Boolean blnCommaDelimited, [Optional] ref String strFontName, [Optional] ref System.Int16 intFontSize, [Optional] ref System.Int16 intRotation, [Optional] ref System.Single sngWidth, [Optional] ref System.Single sngHeight, [Optional] ref String strAuthor, [Optional] ref String strCreator, [Optional] ref String strKeywords, [Optional] ref String strSubject, [Optional] ref String strTitle)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CreatePDF", ActiveXInvokeKind.MethodInvoke);
			return ocx.CreatePDF(ref strPDFFile, ref blnCommaDelimited, ref strFontName, ref intFontSize, ref intRotation, ref sngWidth, ref sngHeight, ref strAuthor, ref strCreator, ref strKeywords, ref strSubject, ref strTitle);
		}
		
		/// <summary>
		/// Path and optional workbook flag, both by ref, forwarded in that order.
		/// </summary>
		public virtual short CreateHTML(ref String strHTMLFile, [Optional] ref System.Boolean blnWorkbook)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CreateHTML", ActiveXInvokeKind.MethodInvoke);
			return ocx.CreateHTML(ref strHTMLFile, ref blnWorkbook);
		}
		
		/// <summary>
		/// Forwards a single ref string; CreateWorkbook takes the same name plus two optional
		/// password strings.
		/// </summary>
		public virtual short CreateWorkbookFile(ref String strWorkbook)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CreateWorkbookFile", ActiveXInvokeKind.MethodInvoke);
			return ocx.CreateWorkbookFile(ref strWorkbook);
		}
		
		/// <summary>
		/// Both password strings are by ref like the name, so they remain in the caller's variables
		/// for the duration of the call; the wrapper neither copies nor clears them.
		/// </summary>
		public virtual short CreateWorkbook(ref String strWorkbook, [Optional] ref String strPassword, [Optional] ref String strWriteResPassword)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CreateWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.CreateWorkbook(ref strWorkbook, ref strPassword, ref strWriteResPassword);
		}
		
		/// <summary>
		/// Array, file path and optional quote flag, all by ref and forwarded in order.
		/// </summary>
		public virtual short OneDArrayToTextFile(ref Object varArray, ref String strTextFile, [Optional] ref System.Boolean blnQuotes)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("OneDArrayToTextFile", ActiveXInvokeKind.MethodInvoke);
			return ocx.OneDArrayToTextFile(ref varArray, ref strTextFile, ref blnQuotes);
		}
		
		/// <summary>
		/// The range is a string interpreted by the control; no parsing or validation happens on
		/// this side, so a malformed range surfaces only through the control's result or exception.
		/// </summary>
		public virtual short DeleteRange(ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DeleteRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.DeleteRange(ref strRange);
		}
		
		/// <summary>
		/// varWorkbook is an Object, so any value can be passed without .NET checking its type;
		/// both arguments carry the Optional attribute.
		/// </summary>
		public virtual short ProtectWorkbook([Optional] ref Object varWorkbook, [Optional] ref String strPassword)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ProtectWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.ProtectWorkbook(ref varWorkbook, ref strPassword);
		}
		
		/// <summary>
		/// Worksheet counterpart of ProtectWorkbook with the same two-argument shape and the same
		/// Object-typed target.
		/// </summary>
		public virtual short ProtectWorksheet([Optional] ref Object varWorksheet, [Optional] ref String strPassword)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ProtectWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.ProtectWorksheet(ref varWorksheet, ref strPassword);
		}
		
		/// <summary>
		/// Mixes passing modes: series type, location type, top and left are by value while the
		/// rest are by ref, and the forwarding call mirrors that mix exactly. Changing a mode here
		/// compiles only if the interface member declares the same mode.
		/// </summary>
		public virtual short CreateChart(ref String strRange, [Optional] ref Excel_OCX.ChartType lngChartType, [Optional] Excel_OCX.SeriesType lngSeriesType, [Optional] Excel_OCX.LocationType lngLocationType, [Optional] System.Int16 intTop, [Optional] System.Int16 intLeft, [Optional] ref String strSheet, [Optional] ref String strTitle, [Optional] ref String strCategoryTitle, [Optional] ref String strValueTitle, [Optional] ref String strExtraTitle)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CreateChart", ActiveXInvokeKind.MethodInvoke);
			return ocx.CreateChart(ref strRange, ref lngChartType, lngSeriesType, lngLocationType, intTop, intLeft, ref strSheet, ref strTitle, ref strCategoryTitle, ref strValueTitle, ref strExtraTitle);
		}
		
		/// <summary>
		/// Position and size are Single values in left, top, width, height order, all by ref.
		/// </summary>
		public virtual short InsertLinkedPicture(ref String strFile, ref System.Single sngLeft, ref System.Single sngTop, ref System.Single sngWidth, ref System.Single sngHeight)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertLinkedPicture", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertLinkedPicture(ref strFile, ref sngLeft, ref sngTop, ref sngWidth, ref sngHeight);
		}
		
		/// <summary>
		/// Same five arguments as InsertLinkedPicture, forwarded to the non-linked member.
		/// </summary>
		public virtual short InsertPicture(ref String strFile, ref System.Single sngLeft, ref System.Single sngTop, ref System.Single sngWidth, ref System.Single sngHeight)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertPicture", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertPicture(ref strFile, ref sngLeft, ref sngTop, ref sngWidth, ref sngHeight);
		}
		
		/// <summary>
		/// Source and target ranges are required; paste type, paste operation and the skip-blanks
		/// and transpose flags carry the Optional attribute and are forwarded as supplied.
		/// </summary>
		public virtual short CopyRange(ref String strSourceRange, ref String strTargetRange, [Optional] ref Excel_OCX.PasteType lngPasteType, [Optional] ref Excel_OCX.PasteSpecialOperation lngPasteSpecialOperation, [Optional] ref System.Boolean blnSkipBlanks, [Optional] ref System.Boolean blnTranspose)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CopyRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.CopyRange(ref strSourceRange, ref strTargetRange, ref lngPasteType, ref lngPasteSpecialOperation, ref blnSkipBlanks, ref blnTranspose);
		}
		
		/// <summary>
		/// Like CopyRange but only the paste type follows the two ranges.
		/// </summary>
		public virtual short MoveRange(ref String strSourceRange, ref String strTargetRange, [Optional] ref Excel_OCX.PasteType lngPasteType)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("MoveRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.MoveRange(ref strSourceRange, ref strTargetRange, ref lngPasteType);
		}
		
		/// <summary>
		/// The zoom percentage is an Int16, so it cannot exceed 32767; the wrapper applies no range
		/// check of its own.
		/// </summary>
		public virtual short ZoomWorksheet(ref System.Int16 intZoomPercent)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ZoomWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.ZoomWorksheet(ref intZoomPercent);
		}
		
		/// <summary>
		/// Mirror of ProtectWorkbook with the same Object target and password string.
		/// </summary>
		public virtual short UnprotectWorkbook([Optional] ref Object varWorkbook, [Optional] ref String strPassword)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("UnprotectWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.UnprotectWorkbook(ref varWorkbook, ref strPassword);
		}
		
		/// <summary>
		/// Mirror of ProtectWorksheet with the same argument shape.
		/// </summary>
		public virtual short UnprotectWorksheet([Optional] ref Object varWorksheet, [Optional] ref String strPassword)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("UnprotectWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.UnprotectWorksheet(ref varWorksheet, ref strPassword);
		}
		
		/// <summary>
		/// The column is a single ColType passed by ref.
		/// </summary>
		public virtual short InsertColumn(ref Excel_OCX.ColType lngCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertColumn", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertColumn(ref lngCol);
		}
		
		/// <summary>
		/// The row is a single Int32 passed by ref.
		/// </summary>
		public virtual short InsertRow(ref System.Int32 lngRow)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertRow", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertRow(ref lngRow);
		}
		
		/// <summary>
		/// A rectangular block from start to end coordinates, the ComputeType operation and its
		/// Double operand, then two optional empty-row flags, forwarded in that order.
		/// </summary>
		public virtual short ComputeCells(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, ref Excel_OCX.ComputeType lngCompute, ref System.Double dblNumber, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ComputeCells", ActiveXInvokeKind.MethodInvoke);
			return ocx.ComputeCells(ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, ref lngCompute, ref dblNumber, ref blnStopAtEmptyRow, ref blnIgnoreEmptyRow);
		}
		
		/// <summary>
		/// Forwards one ref boolean setting.
		/// </summary>
		public virtual short SetBlackAndWhite(ref System.Boolean blnBlackAndWhite)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetBlackAndWhite", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetBlackAndWhite(ref blnBlackAndWhite);
		}
		
		/// <summary>
		/// Shares its argument shape with ComputeTwoDArray and ComputeOneDArray: array, operation,
		/// Double operand. Only the interface member differs among the three.
		/// </summary>
		public virtual short ComputeThreeDArray(ref Object varArray, ref Excel_OCX.ComputeType lngCompute, ref System.Double dblNumber)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ComputeThreeDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.ComputeThreeDArray(ref varArray, ref lngCompute, ref dblNumber);
		}
		
		/// <summary>
		/// Same shape as ComputeThreeDArray, calling the two-dimensional member.
		/// </summary>
		public virtual short ComputeTwoDArray(ref Object varArray, ref Excel_OCX.ComputeType lngCompute, ref System.Double dblNumber)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ComputeTwoDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.ComputeTwoDArray(ref varArray, ref lngCompute, ref dblNumber);
		}
		
		/// <summary>
		/// Same shape as ComputeThreeDArray, calling the one-dimensional member.
		/// </summary>
		public virtual short ComputeOneDArray(ref Object varArray, ref Excel_OCX.ComputeType lngCompute, ref System.Double dblNumber)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ComputeOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.ComputeOneDArray(ref varArray, ref lngCompute, ref dblNumber);
		}
		
		/// <summary>
		/// The sort order is by value, so varArray is the only argument through which the control
		/// can hand anything back.
		/// </summary>
		public virtual short SortOneDArray(ref Object varArray, [Optional] Excel_OCX.SortOrderType lngSortOrder)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SortOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.SortOneDArray(ref varArray, lngSortOrder);
		}
		
		/// <summary>
		/// Forwards the picture path as a ref string.
		/// </summary>
		public virtual short SetBackgroundPicture(ref String strFile)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetBackgroundPicture", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetBackgroundPicture(ref strFile);
		}
		
		/// <summary>
		/// Both the rich text box and the array are Object by ref; the control decides which object
		/// types it accepts, and an unsuitable object is reported by the control, not by .NET.
		/// </summary>
		public virtual short RichTextBoxToOneDArray(ref Object tb, ref Object varArray)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("RichTextBoxToOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.RichTextBoxToOneDArray(ref tb, ref varArray);
		}
		
		/// <summary>
		/// Same shape as RichTextBoxToOneDArray for a plain text box.
		/// </summary>
		public virtual short TextBoxToOneDArray(ref Object tb, ref Object varArray)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TextBoxToOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.TextBoxToOneDArray(ref tb, ref varArray);
		}
		
		/// <summary>
		/// Footer text and FooterType position, both by ref, forwarded in that order.
		/// </summary>
		public virtual short SetFooter(ref String strFooter, ref Excel_OCX.FooterType lngFooter)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetFooter", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetFooter(ref strFooter, ref lngFooter);
		}
		
		/// <summary>
		/// Header counterpart of SetFooter with the HeaderType enum.
		/// </summary>
		public virtual short SetHeader(ref String strHeader, ref Excel_OCX.HeaderType lngHeader)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetHeader", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetHeader(ref strHeader, ref lngHeader);
		}
		
		/// <summary>
		/// Combo box and array, both Object by ref.
		/// </summary>
		public virtual short ComboBoxToOneDArray(ref Object cb, ref Object varArray)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ComboBoxToOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.ComboBoxToOneDArray(ref cb, ref varArray);
		}
		
		/// <summary>
		/// Adds an optional selected-only flag after the list box and the array.
		/// </summary>
		public virtual short ListBoxToOneDArray(ref Object lb, ref Object varArray, [Optional] ref System.Boolean blnSelectedOnly)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ListBoxToOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.ListBoxToOneDArray(ref lb, ref varArray, ref blnSelectedOnly);
		}
		
		/// <summary>
		/// Unlike the other converters, the source is typed VBA.Collection, which is why the file
		/// imports the VBA interop namespace; passing any other collection type fails at compile
		/// time.
		/// </summary>
		public virtual short CollectionToOneDArray(ref VBA.Collection cl, ref Object varArray)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CollectionToOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.CollectionToOneDArray(ref cl, ref varArray);
		}
		
		/// <summary>
		/// The text and the delimiter are by value, so varArray is the only argument passed by
		/// reference.
		/// </summary>
		public virtual short MultiLineTextToOneDArray(System.String strText, ref Object varArray, [Optional] System.String strDelimiter)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("MultiLineTextToOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.MultiLineTextToOneDArray(strText, ref varArray, strDelimiter);
		}
		
		/// <summary>
		/// Dictionary and array are Object by ref; the include-keys flag carries the Optional
		/// attribute.
		/// </summary>
		public virtual short DictionaryToArray(ref Object dt, ref Object varArray, [Optional] ref System.Boolean blnIncludeKeys)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DictionaryToArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.DictionaryToArray(ref dt, ref varArray, ref blnIncludeKeys);
		}
		
		/// <summary>
		/// Two optional flags follow the list view and the array: selected-only and
		/// include-headings.
		/// </summary>
		public virtual short ListViewToArray(ref Object lv, ref Object varArray, [Optional] ref System.Boolean blnSelectedOnly, [Optional] ref System.Boolean blnIncludeHeadings)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ListViewToArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.ListViewToArray(ref lv, ref varArray, ref blnSelectedOnly, ref blnIncludeHeadings);
		}
		
		/// <summary>
		/// Among eight arguments only the delimiter is by value, and the call forwards it the same
		/// way; the user ID and password are ref strings left in the caller's variables.
		/// </summary>
		public virtual short DatabaseTableToTextFile(ref String strDSN, ref String strSQL, ref String strTextFile, [Optional] ref String strUserID, [Optional] ref String strPassword, [Optional] ref System.Boolean blnIncludeHeadings, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnQuotes)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DatabaseTableToTextFile", ActiveXInvokeKind.MethodInvoke);
			return ocx.DatabaseTableToTextFile(ref strDSN, ref strSQL, ref strTextFile, ref strUserID, ref strPassword, ref blnIncludeHeadings, strDelimiter, ref blnQuotes);
		}
		
		/// <summary>
		/// Data source name, SQL text and the array come first, then optional credentials and a
		/// heading flag, all by ref.
		/// </summary>
		public virtual short DatabaseTableToArray(ref String strDSN, ref String strSQL, ref Object varArray, [Optional] ref String strUserID, [Optional] ref String strPassword, [Optional] ref System.Boolean blnIncludeHeadings)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DatabaseTableToArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.DatabaseTableToArray(ref strDSN, ref strSQL, ref varArray, ref strUserID, ref strPassword, ref blnIncludeHeadings);
		}
		
		/// <summary>
		/// The delimiter is by value between two ref flags; the remaining arguments are by ref.
		/// </summary>
		public virtual short RecordsetToTextFile(ref Object objRecd, ref String strTextFile, [Optional] ref System.Boolean blnIncludeHeadings, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnQuotes)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("RecordsetToTextFile", ActiveXInvokeKind.MethodInvoke);
			return ocx.RecordsetToTextFile(ref objRecd, ref strTextFile, ref blnIncludeHeadings, strDelimiter, ref blnQuotes);
		}
		
		/// <summary>
		/// Record source and array are Object by ref, followed by an optional heading flag.
		/// </summary>
		public virtual short RecordsetToArray(ref Object objRecd, ref Object varArray, [Optional] ref System.Boolean blnIncludeHeadings)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("RecordsetToArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.RecordsetToArray(ref objRecd, ref varArray, ref blnIncludeHeadings);
		}
		
		/// <summary>
		/// File path and array, both by ref.
		/// </summary>
		public virtual short TextFileToOneDArray(ref String strTextFile, ref Object varArray)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TextFileToOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.TextFileToOneDArray(ref strTextFile, ref varArray);
		}
		
		/// <summary>
		/// The delimiter is by value while the path, array and remove-quotes flag are by ref.
		/// </summary>
		public virtual short TextFileToArray(ref String strTextFile, ref Object varArray, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnRemoveQuotes)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TextFileToArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.TextFileToArray(ref strTextFile, ref varArray, strDelimiter, ref blnRemoveQuotes);
		}
		
		/// <summary>
		/// Data grid and array are Object by ref, followed by an optional heading flag.
		/// </summary>
		public virtual short DataGridToArray(ref Object dg, ref Object varArray, [Optional] ref System.Boolean blnIncludeHeadings)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DataGridToArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.DataGridToArray(ref dg, ref varArray, ref blnIncludeHeadings);
		}
		
		/// <summary>
		/// Grid coordinates use different types from sheet coordinates: the start column is an
		/// Int16 rather than a ColType, and the end row and column are by value while the start
		/// pair is by ref.
		/// </summary>
		public virtual short HFlexGridToArray(ref Object fg, ref Object varArray, [Optional] ref System.Int32 lngStartRow, [Optional] ref System.Int16 lngStartCol, [Optional] System.Int32 lngEndRow, [Optional] System.Int16 lngEndCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HFlexGridToArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.HFlexGridToArray(ref fg, ref varArray, ref lngStartRow, ref lngStartCol, lngEndRow, lngEndCol);
		}
		
		/// <summary>
		/// Same argument shape as HFlexGridToArray, including the Int16 columns and the by-value
		/// end pair.
		/// </summary>
		public virtual short FlexGridToArray(ref Object fg, ref Object varArray, [Optional] ref System.Int32 lngStartRow, [Optional] ref System.Int16 lngStartCol, [Optional] System.Int32 lngEndRow, [Optional] System.Int16 lngEndCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("FlexGridToArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.FlexGridToArray(ref fg, ref varArray, ref lngStartRow, ref lngStartCol, lngEndRow, lngEndCol);
		}
		
		/// <summary>
		/// The fill type is by value; the two range strings are by ref.
		/// </summary>
		public virtual short AutoFillCells(ref String strSourceRange, ref String strDestinationRange, [Optional] Excel_OCX.FillType lngFillType)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("AutoFillCells", ActiveXInvokeKind.MethodInvoke);
			return ocx.AutoFillCells(ref strSourceRange, ref strDestinationRange, lngFillType);
		}
		
		/// <summary>
		/// Up to three key and order pairs follow the range. Each key is an Object, leaving its
		/// form to the control, and each order is a SortOrderType by ref.
		/// </summary>
		public virtual short SortRange(ref String strRange, ref Object varField1, [Optional] ref Excel_OCX.SortOrderType lngSortOrder1, [Optional] ref Object varField2, [Optional] ref Excel_OCX.SortOrderType lngSortOrder2, [Optional] ref Object varField3, [Optional] ref Excel_OCX.SortOrderType lngSortOrder3)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SortRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.SortRange(ref strRange, ref varField1, ref lngSortOrder1, ref varField2, ref lngSortOrder2, ref varField3, ref lngSortOrder3);
		}
		
		/// <summary>
		/// Range and character string, both by ref.
		/// </summary>
		public virtual short AutoCompleteCells(ref String strRange, ref String strCharacters)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("AutoCompleteCells", ActiveXInvokeKind.MethodInvoke);
			return ocx.AutoCompleteCells(ref strRange, ref strCharacters);
		}
		
		/// <summary>
		/// Forwards the range string by ref.
		/// </summary>
		public virtual short AdjustColumnWidths(ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("AdjustColumnWidths", ActiveXInvokeKind.MethodInvoke);
			return ocx.AdjustColumnWidths(ref strRange);
		}
		
		/// <summary>
		/// Reads from a start row and column down to an end row; there is no end-column parameter,
		/// unlike ExcelToTwoDArray, so the width is not set from this side.
		/// </summary>
		public virtual short ExcelToDictionary(ref Object dt, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToDictionary", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToDictionary(ref dt, ref lngStartRow, ref lngStartCol, ref lngEndRow, ref blnStopAtEmptyRow, ref blnIgnoreEmptyRow, ref blnCellValue);
		}
		
		/// <summary>
		/// Same shape as ExcelToDictionary, but the target is a typed VBA.Collection rather than an
		/// Object.
		/// </summary>
		public virtual short ExcelToCollection(ref VBA.Collection cl, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToCollection", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToCollection(ref cl, ref lngStartRow, ref lngStartCol, ref lngEndRow, ref blnStopAtEmptyRow, ref blnIgnoreEmptyRow, ref blnCellValue);
		}
		
		/// <summary>
		/// The argument is by ref, so the object the control assigns comes back to the caller, who
		/// then holds a COM reference that this class neither tracks nor releases.
		/// </summary>
		public virtual short GetExcelObject(ref Object objExcelApp)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetExcelObject", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetExcelObject(ref objExcelApp);
		}
		
		/// <summary>
		/// Same pattern as GetExcelObject for the worksheet object.
		/// </summary>
		public virtual short GetWorksheetObject(ref Object objExcelWorksheet)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetWorksheetObject", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetWorksheetObject(ref objExcelWorksheet);
		}
		
		/// <summary>
		/// Same pattern as GetExcelObject for the workbook object.
		/// </summary>
		public virtual short GetWorkbookObject(ref Object objExcelWorkbook)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetWorkbookObject", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetWorkbookObject(ref objExcelWorkbook);
		}
		
		/// <summary>
		/// The output object comes first and the range string second, the reverse of most
		/// range-based wrappers in this class.
		/// </summary>
		public virtual short GetRangeObject(ref Object objExcelRange, ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetRangeObject", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetRangeObject(ref objExcelRange, ref strRange);
		}
		
		/// <summary>
		/// Returns a String rather than a status short; the end row and column carry the Optional
		/// attribute.
		/// </summary>
		public virtual System.String GetRange(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, [Optional] ref System.Int32 lngEndRow, [Optional] ref Excel_OCX.ColType lngEndCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetRange(ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol);
		}
		
		/// <summary>
		/// Forwards one MacroType value by ref.
		/// </summary>
		public virtual short RunWorkbookAutoMacro(ref Excel_OCX.MacroType lngMacro)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("RunWorkbookAutoMacro", ActiveXInvokeKind.MethodInvoke);
			return ocx.RunWorkbookAutoMacro(ref lngMacro);
		}
		
		/// <summary>
		/// Range, an optional switch flag and an optional form caption, all by ref.
		/// </summary>
		public virtual short PrintRange(ref String strRange, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("PrintRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.PrintRange(ref strRange, ref blnSwitchToExcel, ref strFormCaption);
		}
		
		/// <summary>
		/// Column and PageBreakType, both by ref.
		/// </summary>
		public virtual short SetColumnPageBreak(ref Excel_OCX.ColType lngCol, ref Excel_OCX.PageBreakType lngPageBreak)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetColumnPageBreak", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetColumnPageBreak(ref lngCol, ref lngPageBreak);
		}
		
		/// <summary>
		/// Forwards with no arguments.
		/// </summary>
		public virtual short ResetPageBreaks()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ResetPageBreaks", ActiveXInvokeKind.MethodInvoke);
			return ocx.ResetPageBreaks();
		}
		
		/// <summary>
		/// Row counterpart of SetColumnPageBreak, taking an Int32 row.
		/// </summary>
		public virtual short SetRowPageBreak(ref System.Int32 lngRow, ref Excel_OCX.PageBreakType lngPageBreak)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetRowPageBreak", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetRowPageBreak(ref lngRow, ref lngPageBreak);
		}
		
		/// <summary>
		/// Forwards the print-area range string by ref.
		/// </summary>
		public virtual short SetPrintArea(ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetPrintArea", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetPrintArea(ref strRange);
		}
		
		/// <summary>
		/// Same three arguments as PrintRange, forwarded to the preview member.
		/// </summary>
		public virtual short PrintPreviewRange(ref String strRange, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("PrintPreviewRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.PrintPreviewRange(ref strRange, ref blnSwitchToExcel, ref strFormCaption);
		}
		
		/// <summary>
		/// The workbook is an Object carrying the Optional attribute, followed by the same switch
		/// flag and caption as PrintRange.
		/// </summary>
		public virtual short PrintWorkbook([Optional] ref Object varWorkbook, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("PrintWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.PrintWorkbook(ref varWorkbook, ref blnSwitchToExcel, ref strFormCaption);
		}
		
		/// <summary>
		/// Same arguments as PrintWorkbook, forwarded to the preview member.
		/// </summary>
		public virtual short PrintPreviewWorkbook([Optional] ref Object varWorkbook, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("PrintPreviewWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.PrintPreviewWorkbook(ref varWorkbook, ref blnSwitchToExcel, ref strFormCaption);
		}
		
		/// <summary>
		/// Worksheet counterpart of PrintWorkbook with the same argument shape.
		/// </summary>
		public virtual short PrintWorksheet([Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("PrintWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.PrintWorksheet(ref varWorksheet, ref blnSwitchToExcel, ref strFormCaption);
		}
		
		/// <summary>
		/// Same arguments as PrintWorksheet, forwarded to the preview member.
		/// </summary>
		public virtual short PrintPreviewWorksheet([Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strFormCaption)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("PrintPreviewWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.PrintPreviewWorksheet(ref varWorksheet, ref blnSwitchToExcel, ref strFormCaption);
		}
		
		/// <summary>
		/// Row, column and display mode are by value, so the start position passed in cannot be
		/// updated for the caller; only the dictionary and the include-keys flag are by ref.
		/// </summary>
		public virtual short DictionaryToExcel(ref Object dt, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnIncludeKeys)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DictionaryToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.DictionaryToExcel(ref dt, lngRow, lngCol, lngDisplay, ref blnIncludeKeys);
		}
		
		/// <summary>
		/// Row, column and direction are by value; only the collection is by ref.
		/// </summary>
		public virtual short CollectionToExcel(ref VBA.Collection cl, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CollectionToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.CollectionToExcel(ref cl, lngRow, lngCol, lngDirection);
		}
		
		/// <summary>
		/// Sets a margin given in inches as a Double, selected by the MarginType value; both by
		/// ref.
		/// </summary>
		public virtual short SetMargin(ref Excel_OCX.MarginType lngMargin, ref System.Double dblInches)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetMargin", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetMargin(ref lngMargin, ref dblInches);
		}
		
		/// <summary>
		/// Same shape as ZoomWorksheet, an Int16 percentage, but forwarded to a different interface
		/// member.
		/// </summary>
		public virtual short SetZoom(ref System.Int16 intZoomPercent)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetZoom", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetZoom(ref intZoomPercent);
		}
		
		/// <summary>
		/// Forwards with no arguments.
		/// </summary>
		public virtual short CheckSpelling()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CheckSpelling", ActiveXInvokeKind.MethodInvoke);
			return ocx.CheckSpelling();
		}
		
		/// <summary>
		/// TitleType and the range string, both by ref.
		/// </summary>
		public virtual short SetTitle(ref Excel_OCX.TitleType lngTitle, ref String strTitleRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetTitle", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetTitle(ref lngTitle, ref strTitleRange);
		}
		
		/// <summary>
		/// Forwards one ref boolean.
		/// </summary>
		public virtual short SetHeadings(ref System.Boolean blnHeadings)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetHeadings", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetHeadings(ref blnHeadings);
		}
		
		/// <summary>
		/// Forwards one ref boolean.
		/// </summary>
		public virtual short SetGridLines(ref System.Boolean blnGridLines)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetGridLines", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetGridLines(ref blnGridLines);
		}
		
		/// <summary>
		/// Forwards one OrientationType by ref.
		/// </summary>
		public virtual short SetOrientation(ref Excel_OCX.OrientationType lngOrientation)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetOrientation", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetOrientation(ref lngOrientation);
		}
		
		/// <summary>
		/// CenterType and a boolean setting, both by ref.
		/// </summary>
		public virtual short CenterPage(ref Excel_OCX.CenterType lngCenter, ref System.Boolean blnCenter)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CenterPage", ActiveXInvokeKind.MethodInvoke);
			return ocx.CenterPage(ref lngCenter, ref blnCenter);
		}
		
		/// <summary>
		/// The format string is passed through untouched; its syntax is whatever the control
		/// accepts.
		/// </summary>
		public virtual short SetCellFormats(ref String strRange, ref String strFormat)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetCellFormats", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetCellFormats(ref strRange, ref strFormat);
		}
		
		/// <summary>
		/// Range and HorizontalTextType, both by ref.
		/// </summary>
		public virtual short SetTextHorizontal(ref String strRange, ref Excel_OCX.HorizontalTextType lngTextHorizontal)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetTextHorizontal", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetTextHorizontal(ref strRange, ref lngTextHorizontal);
		}
		
		/// <summary>
		/// Range and VerticalTextType, both by ref.
		/// </summary>
		public virtual short SetTextVertical(ref String strRange, ref Excel_OCX.VerticalTextType lngTextVertical)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetTextVertical", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetTextVertical(ref strRange, ref lngTextVertical);
		}
		
		/// <summary>
		/// Range and PatternType, both by ref.
		/// </summary>
		public virtual short SetPattern(ref String strRange, ref Excel_OCX.PatternType lngPattern)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetPattern", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetPattern(ref strRange, ref lngPattern);
		}
		
		/// <summary>
		/// Range and UnderlineType, both by ref.
		/// </summary>
		public virtual short SetFontUnderline(ref String strRange, ref Excel_OCX.UnderlineType lngFontUnderline)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetFontUnderline", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetFontUnderline(ref strRange, ref lngFontUnderline);
		}
		
		/// <summary>
		/// The font style is by value while the range is by ref.
		/// </summary>
		public virtual short SetFontStyle(ref String strRange, Excel_OCX.FontType lngFontStyle)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetFontStyle", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetFontStyle(ref strRange, lngFontStyle);
		}
		
		/// <summary>
		/// Forwards one Int32 row by ref.
		/// </summary>
		public virtual short UnhideRow(ref System.Int32 lngRow)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("UnhideRow", ActiveXInvokeKind.MethodInvoke);
			return ocx.UnhideRow(ref lngRow);
		}
		
		/// <summary>
		/// Counterpart of UnhideRow with the same single row argument.
		/// </summary>
		public virtual short HideRow(ref System.Int32 lngRow)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HideRow", ActiveXInvokeKind.MethodInvoke);
			return ocx.HideRow(ref lngRow);
		}
		
		/// <summary>
		/// Column counterpart of UnhideRow taking a ColType.
		/// </summary>
		public virtual short UnhideColumn(ref Excel_OCX.ColType lngCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("UnhideColumn", ActiveXInvokeKind.MethodInvoke);
			return ocx.UnhideColumn(ref lngCol);
		}
		
		/// <summary>
		/// Counterpart of UnhideColumn with the same single column argument.
		/// </summary>
		public virtual short HideColumn(ref Excel_OCX.ColType lngCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HideColumn", ActiveXInvokeKind.MethodInvoke);
			return ocx.HideColumn(ref lngCol);
		}
		
		/// <summary>
		/// Forwards the range string by ref.
		/// </summary>
		public virtual short UnlockRange(ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("UnlockRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.UnlockRange(ref strRange);
		}
		
		/// <summary>
		/// Counterpart of UnlockRange with the same single range argument.
		/// </summary>
		public virtual short LockRange(ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("LockRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.LockRange(ref strRange);
		}
		
		/// <summary>
		/// Range and font name, both ref strings.
		/// </summary>
		public virtual short SetFont(ref String strRange, ref String strFontName)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetFont", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetFont(ref strRange, ref strFontName);
		}
		
		/// <summary>
		/// The color is a plain Int32; no conversion from a .NET color type happens here, so the
		/// caller supplies the number the control expects.
		/// </summary>
		public virtual short SetFontColor(ref String strRange, ref System.Int32 lngColor)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetFontColor", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetFontColor(ref strRange, ref lngColor);
		}
		
		/// <summary>
		/// Color, line style and weight carry the Optional attribute and follow the range in that
		/// order.
		/// </summary>
		public virtual short SetBorders(ref String strRange, [Optional] ref System.Int32 lngColor, [Optional] ref Excel_OCX.LineStyleType lngLineStyle, [Optional] ref Excel_OCX.WeightType lngWeight)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetBorders", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetBorders(ref strRange, ref lngColor, ref lngLineStyle, ref lngWeight);
		}
		
		/// <summary>
		/// Same as SetBorders plus a by-value BorderType right after the range.
		/// </summary>
		public virtual short SetBorder(ref String strRange, Excel_OCX.BorderType lngBorderIndex, [Optional] ref System.Int32 lngColor, [Optional] ref Excel_OCX.LineStyleType lngLineStyle, [Optional] ref Excel_OCX.WeightType lngWeight)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetBorder", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetBorder(ref strRange, lngBorderIndex, ref lngColor, ref lngLineStyle, ref lngWeight);
		}
		
		/// <summary>
		/// Returns an Int32 rather than a status short.
		/// </summary>
		public virtual System.Int32 GetRowHeight(ref System.Int32 lngRow)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetRowHeight", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetRowHeight(ref lngRow);
		}
		
		/// <summary>
		/// Row and height, both Int32 by ref.
		/// </summary>
		public virtual short SetRowHeight(ref System.Int32 lngRow, ref System.Int32 lngHeight)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetRowHeight", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetRowHeight(ref lngRow, ref lngHeight);
		}
		
		/// <summary>
		/// Returns an Int32 rather than a status short.
		/// </summary>
		public virtual System.Int32 GetColumnWidth(ref Excel_OCX.ColType lngCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetColumnWidth", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetColumnWidth(ref lngCol);
		}
		
		/// <summary>
		/// ColType column and Int32 width, both by ref.
		/// </summary>
		public virtual short SetColumnWidth(ref Excel_OCX.ColType lngCol, ref System.Int32 lngWidth)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetColumnWidth", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetColumnWidth(ref lngCol, ref lngWidth);
		}
		
		/// <summary>
		/// Range and Int32 color, both by ref.
		/// </summary>
		public virtual short SetColor(ref String strRange, ref System.Int32 lngColor)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetColor", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetColor(ref strRange, ref lngColor);
		}
		
		/// <summary>
		/// The FontSpecialType is by value between the ref range and the ref boolean setting.
		/// </summary>
		public virtual short SetFontSpecial(ref System.String strRange, Excel_OCX.FontSpecialType lngFontSpecial, ref System.Boolean blnSetting)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetFontSpecial", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetFontSpecial(ref strRange, lngFontSpecial, ref blnSetting);
		}
		
		/// <summary>
		/// The font size is an Int16 passed by value.
		/// </summary>
		public virtual short SetFontSize(ref String strRange, System.Int16 intFontSize)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetFontSize", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetFontSize(ref strRange, intFontSize);
		}
		
		/// <summary>
		/// The display mode is by value; record source, row, column and heading flag are by ref.
		/// </summary>
		public virtual short RecordsetToExcel(ref Object objRecd, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnIncludeHeadings)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("RecordsetToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.RecordsetToExcel(ref objRecd, ref lngRow, ref lngCol, lngDisplay, ref blnIncludeHeadings);
		}
		
		/// <summary>
		/// Takes a workbook path and SQL text instead of cell coordinates; the connection and
		/// recordset objects are by ref, so a recordset the control assigns reaches the caller.
		/// </summary>
		public virtual short ExcelToRecordset2(ref String strWorkbookFile, ref String strSQL, ref Object objConn, ref Object objRecd)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToRecordset2", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToRecordset2(ref strWorkbookFile, ref strSQL, ref objConn, ref objRecd);
		}
		
		/// <summary>
		/// Forwards ten ref arguments: connection, recordset, a start-to-end block, then four
		/// optional flags.
		/// </summary>
		public virtual short ExcelToRecordset(ref Object objConn, ref Object objRecd, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnOverwrite, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToRecordset", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToRecordset(ref objConn, ref objRecd, ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, ref blnStopAtEmptyRow, ref blnIgnoreEmptyRow, ref blnOverwrite, ref blnCellValue);
		}
		
		/// <summary>
		/// Forwards twelve ref arguments, including optional user ID and password strings placed
		/// between the empty-row flags and the overwrite flag.
		/// </summary>
		public virtual short ExcelToDatabaseTable(ref String strDSN, ref String strTable, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref String strUserID, [Optional] ref String strPassword, [Optional] ref System.Boolean blnOverwrite, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToDatabaseTable", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToDatabaseTable(ref strDSN, ref strTable, ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, ref blnStopAtEmptyRow, ref blnIgnoreEmptyRow, ref strUserID, ref strPassword, ref blnOverwrite, ref blnCellValue);
		}
		
		/// <summary>
		/// The display mode is by value among otherwise ref arguments; credentials follow it.
		/// </summary>
		public virtual short DatabaseTableToExcel(ref String strDSN, ref String strSQL, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref String strUserID, [Optional] ref String strPassword, [Optional] ref System.Boolean blnIncludeHeadings)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DatabaseTableToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.DatabaseTableToExcel(ref strDSN, ref strSQL, ref lngRow, ref lngCol, lngDisplay, ref strUserID, ref strPassword, ref blnIncludeHeadings);
		}
		
		/// <summary>
		/// Returns an Int32 directly from the control.
		/// </summary>
		public virtual System.Int32 ExcelsUsedMemory()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelsUsedMemory", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelsUsedMemory();
		}
		
		/// <summary>
		/// Returns an Int32 directly from the control.
		/// </summary>
		public virtual System.Int32 ExcelsTotalMemory()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelsTotalMemory", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelsTotalMemory();
		}
		
		/// <summary>
		/// Returns an Int32 directly from the control.
		/// </summary>
		public virtual System.Int32 ExcelsFreeMemory()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelsFreeMemory", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelsFreeMemory();
		}
		
		/// <summary>
		/// Returns a String directly from the control.
		/// </summary>
		public virtual System.String ActiveWorkbookPath()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ActiveWorkbookPath", ActiveXInvokeKind.MethodInvoke);
			return ocx.ActiveWorkbookPath();
		}
		
		/// <summary>
		/// Returns a String directly from the control.
		/// </summary>
		public virtual System.String ActiveWorkbookName()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ActiveWorkbookName", ActiveXInvokeKind.MethodInvoke);
			return ocx.ActiveWorkbookName();
		}
		
		/// <summary>
		/// Returns a String directly from the control.
		/// </summary>
		public virtual System.String ActiveWorksheetName()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ActiveWorksheetName", ActiveXInvokeKind.MethodInvoke);
			return ocx.ActiveWorksheetName();
		}
		
		/// <summary>
		/// Returns nothing, so the only observable failure is an exception from the guard or from
		/// the control.
		/// </summary>
		public virtual void AboutBox()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("AboutBox", ActiveXInvokeKind.MethodInvoke);
			ocx.AboutBox();
		}
		
		/// <summary>
		/// The CalcType is by value and comes first; the workbook Object is by ref.
		/// </summary>
		public virtual short SetCalculation(Excel_OCX.CalcType lngCalculation, [Optional] ref Object varWorkbook)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SetCalculation", ActiveXInvokeKind.MethodInvoke);
			return ocx.SetCalculation(lngCalculation, ref varWorkbook);
		}
		
		/// <summary>
		/// Four arguments, all carrying the Optional attribute: worksheet, insert position, new
		/// name and workbook.
		/// </summary>
		public virtual short CopyWorksheet([Optional] ref Object varWorksheet, [Optional] ref Excel_OCX.InsertType lngInsert, [Optional] ref String strWorksheet, [Optional] ref Object varWorkbook)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CopyWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.CopyWorksheet(ref varWorksheet, ref lngInsert, ref strWorksheet, ref varWorkbook);
		}
		
		/// <summary>
		/// Worksheet and workbook Objects followed by a confirmation flag and a form caption, all
		/// by ref.
		/// </summary>
		public virtual short DeleteWorksheet([Optional] ref Object varWorksheet, [Optional] ref Object varWorkbook, [Optional] ref System.Boolean blnConfirmMessage, [Optional] ref String strFormCaption)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DeleteWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.DeleteWorksheet(ref varWorksheet, ref varWorkbook, ref blnConfirmMessage, ref strFormCaption);
		}
		
		/// <summary>
		/// Forwards an optional template Object by ref.
		/// </summary>
		public virtual short AddWorkbook([Optional] ref Object varTemplate)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("AddWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.AddWorkbook(ref varTemplate);
		}

		/// <summary>
		/// Name, insert position and workbook, all by ref and carrying the Optional attribute.
		/// </summary>
		public virtual short AddWorksheet([Optional] ref String strWorksheet, [Optional] ref Excel_OCX.InsertType lngInsert, [Optional] ref Object varWorkbook)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("AddWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.AddWorksheet(ref strWorksheet, ref lngInsert, ref varWorkbook);
		}
		
		/// <summary>
		/// The array is by ref, so an array the control assigns reaches the caller.
		/// </summary>
		public virtual short GetWorkbookNames(ref Object varArray)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetWorkbookNames", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetWorkbookNames(ref varArray);
		}
		
		/// <summary>
		/// Same pattern as GetWorkbookNames for worksheet names.
		/// </summary>
		public virtual short GetWorksheetNames(ref Object varArray)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetWorksheetNames", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetWorksheetNames(ref varArray);
		}
		
		/// <summary>
		/// Forwards the range string by ref.
		/// </summary>
		public virtual short CalculateRange(ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CalculateRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.CalculateRange(ref strRange);
		}
		
		/// <summary>
		/// Forwards an optional worksheet Object by ref.
		/// </summary>
		public virtual short UnhideWorksheet([Optional] ref Object varWorksheet)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("UnhideWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.UnhideWorksheet(ref varWorksheet);
		}
		
		/// <summary>
		/// Adds an optional flag after the worksheet; both by ref.
		/// </summary>
		public virtual short HideWorksheet([Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnVeryHidden)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HideWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.HideWorksheet(ref varWorksheet, ref blnVeryHidden);
		}

		/// <summary>
		/// Forwards with no arguments.
		/// </summary>
		public virtual short UnhideExcel()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("UnhideExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.UnhideExcel();
		}
		
		/// <summary>
		/// Counterpart of UnhideExcel, with no arguments.
		/// </summary>
		public virtual short HideExcel()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HideExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.HideExcel();
		}
		
		/// <summary>
		/// Forwards an optional worksheet Object by ref.
		/// </summary>
		public virtual short CalculateWorksheet([Optional] ref Object varWorksheet)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CalculateWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.CalculateWorksheet(ref varWorksheet);
		}
		
		/// <summary>
		/// Forwards an optional workbook Object by ref.
		/// </summary>
		public virtual short CalculateWorkbook([Optional] ref Object varWorkbook)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CalculateWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.CalculateWorkbook(ref varWorkbook);
		}
		
		/// <summary>
		/// Forwards with no arguments.
		/// </summary>
		public virtual short CalculateWorkbooks()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CalculateWorkbooks", ActiveXInvokeKind.MethodInvoke);
			return ocx.CalculateWorkbooks();
		}
		
		/// <summary>
		/// Forwards the range string by ref.
		/// </summary>
		public virtual short ClearCellComments(ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ClearCellComments", ActiveXInvokeKind.MethodInvoke);
			return ocx.ClearCellComments(ref strRange);
		}
		
		/// <summary>
		/// Same single-range shape as ClearCellComments.
		/// </summary>
		public virtual short ClearCellFormats(ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ClearCellFormats", ActiveXInvokeKind.MethodInvoke);
			return ocx.ClearCellFormats(ref strRange);
		}
		
		/// <summary>
		/// Same single-range shape as ClearCellComments.
		/// </summary>
		public virtual short ClearCells(ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ClearCells", ActiveXInvokeKind.MethodInvoke);
			return ocx.ClearCells(ref strRange);
		}
		
		/// <summary>
		/// The text comes first, then the cell coordinates; because strText is by ref, any string
		/// the control assigns reaches the caller.
		/// </summary>
		public virtual short ExcelCellCommentsToText(ref String strText, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelCellCommentsToText", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelCellCommentsToText(ref strText, ref lngRow, ref lngCol);
		}
		
		/// <summary>
		/// Same order as ExcelCellCommentsToText plus an optional cell-value flag.
		/// </summary>
		public virtual short ExcelCellToText(ref String strText, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelCellToText", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelCellToText(ref strText, ref lngRow, ref lngCol, ref blnCellValue);
		}
		
		/// <summary>
		/// Same order as ExcelCellCommentsToText plus an optional visibility flag.
		/// </summary>
		public virtual short TextToExcelCellComments(ref String strText, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnVisible)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TextToExcelCellComments", ActiveXInvokeKind.MethodInvoke);
			return ocx.TextToExcelCellComments(ref strText, ref lngRow, ref lngCol, ref blnVisible);
		}
		
		/// <summary>
		/// Returns a short status, not a boolean, so callers compare the value the control defines.
		/// </summary>
		public virtual short IsEmptyRange(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("IsEmptyRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.IsEmptyRange(ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol);
		}
		
		/// <summary>
		/// Single-cell counterpart of IsEmptyRange, also returning a short.
		/// </summary>
		public virtual short IsEmptyCell(ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("IsEmptyCell", ActiveXInvokeKind.MethodInvoke);
			return ocx.IsEmptyCell(ref lngRow, ref lngCol);
		}
		
		/// <summary>
		/// Grid Object, a start-to-end block and three optional flags, all by ref.
		/// </summary>
		public virtual short ExcelToFlexGrid(ref Object fg, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToFlexGrid", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToFlexGrid(ref fg, ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, ref blnStopAtEmptyRow, ref blnIgnoreEmptyRow, ref blnCellValue);
		}
		
		/// <summary>
		/// The delimiter is by value, placed after the four coordinates; everything else is by ref.
		/// </summary>
		public virtual short ExcelToClipboardText(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToClipboardText", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToClipboardText(ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, strDelimiter, ref blnStopAtEmptyRow, ref blnIgnoreEmptyRow, ref blnCellValue);
		}
		
		/// <summary>
		/// Eleven arguments; the delimiter is by value and the justification uses the JustifyType
		/// enum by ref.
		/// </summary>
		public virtual short ExcelToTextFile(ref String strTextFile, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnQuotes, [Optional] ref Excel_OCX.JustifyType lngJustify, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToTextFile", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToTextFile(ref strTextFile, ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, strDelimiter, ref blnStopAtEmptyRow, ref blnIgnoreEmptyRow, ref blnQuotes, ref lngJustify, ref blnCellValue);
		}
		
		/// <summary>
		/// Tree view Object, a start-to-end block and four optional flags, all by ref.
		/// </summary>
		public virtual short ExcelToTreeView(ref Object tv, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue, [Optional] ref System.Boolean blnExpandAll)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToTreeView", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToTreeView(ref tv, ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, ref blnStopAtEmptyRow, ref blnIgnoreEmptyRow, ref blnCellValue, ref blnExpandAll);
		}
		
		/// <summary>
		/// Row and column are by value; the tree view and the suppress flag are by ref.
		/// </summary>
		public virtual short TreeViewToExcel(ref Object tv, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnSuppressRows)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TreeViewToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.TreeViewToExcel(ref tv, lngRow, lngCol, ref blnSuppressRows);
		}
		
		/// <summary>
		/// Tree view and array Objects by ref with an optional suppress flag.
		/// </summary>
		public virtual short TreeViewToTwoDArray(ref Object tv, ref Object varArray, [Optional] ref System.Boolean blnSuppressRows)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TreeViewToTwoDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.TreeViewToTwoDArray(ref tv, ref varArray, ref blnSuppressRows);
		}
		
		/// <summary>
		/// Array, a start-to-end block and three optional flags, all by ref.
		/// </summary>
		public virtual short ExcelToTwoDArray(ref Object varArray, ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnIgnoreEmptyRow, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToTwoDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToTwoDArray(ref varArray, ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, ref blnStopAtEmptyRow, ref blnIgnoreEmptyRow, ref blnCellValue);
		}
		
		/// <summary>
		/// Row, column and direction are by value while the item count is by ref, so the count is
		/// the only position-related value the control can write back.
		/// </summary>
		public virtual short ExcelToOneDArray(ref Object varArray, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToOneDArray(ref varArray, lngRow, lngCol, ref lngItems, lngDirection, ref blnStopAtEmptyCell, ref blnIgnoreEmptyCell, ref blnCellValue);
		}
		
		/// <summary>
		/// Name and both passwords carry the Optional attribute and are forwarded by ref.
		/// </summary>
		public virtual short SaveWorkbook([Optional] ref String strWorkbook, [Optional] ref String strPassword, [Optional] ref String strWriteResPassword)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SaveWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.SaveWorkbook(ref strWorkbook, ref strPassword, ref strWriteResPassword);
		}
		
		/// <summary>
		/// Forwards one ref boolean.
		/// </summary>
		public virtual short CloseWorkbook(ref System.Boolean blnSave)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CloseWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.CloseWorkbook(ref blnSave);
		}
		
		/// <summary>
		/// Workbook and worksheet Objects plus an optional switch flag, all by ref.
		/// </summary>
		public virtual short ActivateWorkbook([Optional] ref Object varWorkbook, [Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ActivateWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.ActivateWorkbook(ref varWorkbook, ref varWorksheet, ref blnSwitchToExcel);
		}
		
		/// <summary>
		/// Row, column and direction are by value; the item count, flags, select-item string and
		/// cell-value flag are by ref.
		/// </summary>
		public virtual short ExcelToComboBox(ref Object cb, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref System.String strSelectItem, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToComboBox", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToComboBox(ref cb, lngRow, lngCol, ref lngItems, lngDirection, ref blnStopAtEmptyCell, ref blnIgnoreEmptyCell, ref strSelectItem, ref blnCellValue);
		}
		
		/// <summary>
		/// Same passing modes as ExcelToTextBox, with the rich text box as target.
		/// </summary>
		public virtual short ExcelToRichTextBox(ref Object tb, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToRichTextBox", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToRichTextBox(ref tb, lngRow, lngCol, ref lngItems, lngDirection, ref blnStopAtEmptyCell, ref blnIgnoreEmptyCell, ref blnCellValue);
		}
		
		/// <summary>
		/// Row and column are by ref here, unlike the by-value coordinates of ExcelToTextBox.
		/// </summary>
		public virtual short ExcelToMaskedTextBox(ref Object tb, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToMaskedTextBox", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToMaskedTextBox(ref tb, ref lngRow, ref lngCol, ref blnCellValue);
		}
		
		/// <summary>
		/// Row, column and direction are by value; the item count and three flags are by ref.
		/// </summary>
		public virtual short ExcelToTextBox(ref Object tb, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToTextBox", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToTextBox(ref tb, lngRow, lngCol, ref lngItems, lngDirection, ref blnStopAtEmptyCell, ref blnIgnoreEmptyCell, ref blnCellValue);
		}
		
		/// <summary>
		/// Argument order is column, row, column: start column, the row, then end column.
		/// </summary>
		public virtual short DeleteRowDuplicates(ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngRow, ref Excel_OCX.ColType lngEndCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DeleteRowDuplicates", ActiveXInvokeKind.MethodInvoke);
			return ocx.DeleteRowDuplicates(ref lngStartCol, ref lngRow, ref lngEndCol);
		}
		
		/// <summary>
		/// Returns an Int32, not a short; the optional varRows Object is by ref so the control can
		/// hand data back through it.
		/// </summary>
		public virtual System.Int32 DeleteColumnDuplicates(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnStopAtEmptyRow, [Optional] ref System.Boolean blnInsertRows, [Optional] ref System.Boolean blnInsertPageBreaks, [Optional] ref Object varRows)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DeleteColumnDuplicates", ActiveXInvokeKind.MethodInvoke);
			return ocx.DeleteColumnDuplicates(ref lngStartRow, ref lngCol, ref lngEndRow, ref blnStopAtEmptyRow, ref blnInsertRows, ref blnInsertPageBreaks, ref varRows);
		}
		
		/// <summary>
		/// Eleven ref arguments; varCells is an Object by ref through which the control can return
		/// data.
		/// </summary>
		public virtual short InsertAverages(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref String strInsertOnLeft, [Optional] ref String strTotalInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertAverages", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertAverages(ref lngStartRow, ref lngCol, ref lngEndRow, ref blnSpaced, ref blnStopAtEmptyCell, ref blnIncludeTotal, ref strInsertOnLeft, ref strTotalInsertOnLeft, ref intOffset, ref blnUseFormula, ref varCells);
		}
		
		/// <summary>
		/// Same eleven-argument shape as InsertAverages, forwarded to the count member.
		/// </summary>
		public virtual short InsertCounts(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref String strInsertOnLeft, [Optional] ref String strTotalInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertCounts", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertCounts(ref lngStartRow, ref lngCol, ref lngEndRow, ref blnSpaced, ref blnStopAtEmptyCell, ref blnIncludeTotal, ref strInsertOnLeft, ref strTotalInsertOnLeft, ref intOffset, ref blnUseFormula, ref varCells);
		}
		
		/// <summary>
		/// The row comes first, then start and end columns, then pattern, font color, fill color
		/// and a cell string.
		/// </summary>
		public virtual short HighlightMinInRow(ref System.Int32 lngMinRow, ref Excel_OCX.ColType lngStartCol, ref Excel_OCX.ColType lngEndCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref String strCell)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HighlightMinInRow", ActiveXInvokeKind.MethodInvoke);
			return ocx.HighlightMinInRow(ref lngMinRow, ref lngStartCol, ref lngEndCol, ref lngPattern, ref lngFontColor, ref lngColor, ref strCell);
		}
		
		/// <summary>
		/// Same shape as HighlightMinInRow, forwarded to the maximum member.
		/// </summary>
		public virtual short HighlightMaxInRow(ref System.Int32 lngMaxRow, ref Excel_OCX.ColType lngStartCol, ref Excel_OCX.ColType lngEndCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref String strCell)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HighlightMaxInRow", ActiveXInvokeKind.MethodInvoke);
			return ocx.HighlightMaxInRow(ref lngMaxRow, ref lngStartCol, ref lngEndCol, ref lngPattern, ref lngFontColor, ref lngColor, ref strCell);
		}
		
		/// <summary>
		/// Column-wise shape: start row, end row, then the column, followed by the same four
		/// optional settings as the row variants.
		/// </summary>
		public virtual short HighlightMaxInCol(ref System.Int32 lngStartRow, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngMaxCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref String strCell)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HighlightMaxInCol", ActiveXInvokeKind.MethodInvoke);
			return ocx.HighlightMaxInCol(ref lngStartRow, ref lngEndRow, ref lngMaxCol, ref lngPattern, ref lngFontColor, ref lngColor, ref strCell);
		}
		
		/// <summary>
		/// Same shape as HighlightMaxInCol, forwarded to the minimum member.
		/// </summary>
		public virtual short HighlightMinInCol(ref System.Int32 lngStartRow, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngMinCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref String strCell)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HighlightMinInCol", ActiveXInvokeKind.MethodInvoke);
			return ocx.HighlightMinInCol(ref lngStartRow, ref lngEndRow, ref lngMinCol, ref lngPattern, ref lngFontColor, ref lngColor, ref strCell);
		}
		
		/// <summary>
		/// Range followed by pattern, font color and fill color, all by ref.
		/// </summary>
		public virtual short HighlightRange(ref String strRange, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HighlightRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.HighlightRange(ref strRange, ref lngPattern, ref lngFontColor, ref lngColor);
		}
		
		/// <summary>
		/// Start row, grouping column and target column, then pattern, colors and a varCells
		/// Object.
		/// </summary>
		public virtual short HighlightMins(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngMinCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HighlightMins", ActiveXInvokeKind.MethodInvoke);
			return ocx.HighlightMins(ref lngStartRow, ref lngGroupCol, ref lngMinCol, ref lngPattern, ref lngFontColor, ref lngColor, ref varCells);
		}
		
		/// <summary>
		/// Ten arguments; the stop-at-empty-row flag comes last, after varCells, unlike the other
		/// duplicate wrapper.
		/// </summary>
		public virtual short HighlightDuplicateRows(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnBinaryCompare, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref Object varCells, [Optional] ref System.Boolean blnStopAtEmptyRow)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HighlightDuplicateRows", ActiveXInvokeKind.MethodInvoke);
			return ocx.HighlightDuplicateRows(ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, ref blnBinaryCompare, ref lngPattern, ref lngFontColor, ref lngColor, ref varCells, ref blnStopAtEmptyRow);
		}
		
		/// <summary>
		/// Same as HighlightDuplicateRows without the final stop-at-empty-row flag.
		/// </summary>
		public virtual short HighlightDuplicates(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngStartCol, ref System.Int32 lngEndRow, ref Excel_OCX.ColType lngEndCol, [Optional] ref System.Boolean blnBinaryCompare, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HighlightDuplicates", ActiveXInvokeKind.MethodInvoke);
			return ocx.HighlightDuplicates(ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, ref blnBinaryCompare, ref lngPattern, ref lngFontColor, ref lngColor, ref varCells);
		}
		
		/// <summary>
		/// Same shape as HighlightMins, forwarded to the maximum member.
		/// </summary>
		public virtual short HighlightMaxs(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngMaxCol, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref System.Int32 lngFontColor, [Optional] ref System.Int32 lngColor, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HighlightMaxs", ActiveXInvokeKind.MethodInvoke);
			return ocx.HighlightMaxs(ref lngStartRow, ref lngGroupCol, ref lngMaxCol, ref lngPattern, ref lngFontColor, ref lngColor, ref varCells);
		}
		
		/// <summary>
		/// The Int16 offset is required here, unlike the single-column variant where it carries the
		/// Optional attribute.
		/// </summary>
		public virtual short InsertMaxs2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngMaxCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertMaxs2", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertMaxs2(ref lngStartRow, ref lngGroupCol, ref lngMaxCol, ref intOffset, ref blnIncludeTotal, ref blnUseFormula, ref varCells);
		}
		
		/// <summary>
		/// Same eleven-argument shape as InsertAverages, forwarded to the maximum member.
		/// </summary>
		public virtual short InsertMaxs(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref String strInsertOnLeft, [Optional] ref String strTotalInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertMaxs", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertMaxs(ref lngStartRow, ref lngCol, ref lngEndRow, ref blnSpaced, ref blnStopAtEmptyCell, ref blnIncludeTotal, ref strInsertOnLeft, ref strTotalInsertOnLeft, ref intOffset, ref blnUseFormula, ref varCells);
		}
		
		/// <summary>
		/// Same shape as InsertMaxs2, forwarded to the minimum member.
		/// </summary>
		public virtual short InsertMins2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngMinCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertMins2", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertMins2(ref lngStartRow, ref lngGroupCol, ref lngMinCol, ref intOffset, ref blnIncludeTotal, ref blnUseFormula, ref varCells);
		}
		
		/// <summary>
		/// Same eleven-argument shape as InsertAverages, forwarded to the minimum member.
		/// </summary>
		public virtual short InsertMins(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref String strInsertOnLeft, [Optional] ref String strTotalInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertMins", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertMins(ref lngStartRow, ref lngCol, ref lngEndRow, ref blnSpaced, ref blnStopAtEmptyCell, ref blnIncludeTotal, ref strInsertOnLeft, ref strTotalInsertOnLeft, ref intOffset, ref blnUseFormula, ref varCells);
		}
		
		/// <summary>
		/// Same shape as InsertMaxs2, forwarded to the sum member.
		/// </summary>
		public virtual short InsertSums2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngSumCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertSums2", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertSums2(ref lngStartRow, ref lngGroupCol, ref lngSumCol, ref intOffset, ref blnIncludeTotal, ref blnUseFormula, ref varCells);
		}
		
		/// <summary>
		/// Same shape as InsertMaxs2, forwarded to the count member.
		/// </summary>
		public virtual short InsertCounts2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngCountCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertCounts2", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertCounts2(ref lngStartRow, ref lngGroupCol, ref lngCountCol, ref intOffset, ref blnIncludeTotal, ref blnUseFormula, ref varCells);
		}
		
		/// <summary>
		/// Same shape as InsertMaxs2, forwarded to the average member.
		/// </summary>
		public virtual short InsertAverages2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngAvgCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertAverages2", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertAverages2(ref lngStartRow, ref lngGroupCol, ref lngAvgCol, ref intOffset, ref blnIncludeTotal, ref blnUseFormula, ref varCells);
		}
		
		/// <summary>
		/// Lacks the use-formula flag that the other grouped variants take, so six arguments are
		/// forwarded.
		/// </summary>
		public virtual short InsertStandardDeviations2(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngGroupCol, ref Excel_OCX.ColType lngStdDevCol, ref System.Int16 intOffset, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertStandardDeviations2", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertStandardDeviations2(ref lngStartRow, ref lngGroupCol, ref lngStdDevCol, ref intOffset, ref blnIncludeTotal, ref varCells);
		}
		
		/// <summary>
		/// Lacks the include-total, total-label and use-formula arguments of InsertSums, leaving
		/// eight.
		/// </summary>
		public virtual short InsertStandardDeviations(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref String strInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertStandardDeviations", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertStandardDeviations(ref lngStartRow, ref lngCol, ref lngEndRow, ref blnSpaced, ref blnStopAtEmptyCell, ref strInsertOnLeft, ref intOffset, ref varCells);
		}
		
		/// <summary>
		/// Same eleven-argument shape as InsertAverages, forwarded to the sum member.
		/// </summary>
		public virtual short InsertSums(ref System.Int32 lngStartRow, ref Excel_OCX.ColType lngCol, ref System.Int32 lngEndRow, [Optional] ref System.Boolean blnSpaced, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIncludeTotal, [Optional] ref String strInsertOnLeft, [Optional] ref String strTotalInsertOnLeft, [Optional] ref System.Int16 intOffset, [Optional] ref System.Boolean blnUseFormula, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertSums", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertSums(ref lngStartRow, ref lngCol, ref lngEndRow, ref blnSpaced, ref blnStopAtEmptyCell, ref blnIncludeTotal, ref strInsertOnLeft, ref strTotalInsertOnLeft, ref intOffset, ref blnUseFormula, ref varCells);
		}
		
		/// <summary>
		/// Row, column and display mode are by value; the item count, flags and selection Object
		/// are by ref.
		/// </summary>
		public virtual short ExcelToListView(ref Object lv, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref Object varSelectItems, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToListView", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToListView(ref lv, lngRow, lngCol, ref lngItems, lngDisplay, ref blnStopAtEmptyCell, ref blnIgnoreEmptyCell, ref varSelectItems, ref blnCellValue);
		}
		
		/// <summary>
		/// Like ExcelToListView but with a DirectionType in place of the display mode.
		/// </summary>
		public virtual short ExcelToListBox(ref Object lb, System.Int32 lngRow, Excel_OCX.ColType lngCol, ref System.Int32 lngItems, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnStopAtEmptyCell, [Optional] ref System.Boolean blnIgnoreEmptyCell, [Optional] ref Object varSelectItems, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToListBox", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToListBox(ref lb, lngRow, lngCol, ref lngItems, lngDirection, ref blnStopAtEmptyCell, ref blnIgnoreEmptyCell, ref varSelectItems, ref blnCellValue);
		}
		
		/// <summary>
		/// Label Object and coordinates by ref with an optional cell-value flag.
		/// </summary>
		public virtual short ExcelToLabel(ref Object lbl, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnCellValue)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ExcelToLabel", ActiveXInvokeKind.MethodInvoke);
			return ocx.ExcelToLabel(ref lbl, ref lngRow, ref lngCol, ref blnCellValue);
		}
		
		/// <summary>
		/// Row, column and direction are by value; only the multi-line flag is by ref.
		/// </summary>
		public virtual short ClipboardTextToExcel(System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] ref System.Boolean blnMultiLineText, [Optional] Excel_OCX.DirectionType lngDirection)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ClipboardTextToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.ClipboardTextToExcel(lngRow, lngCol, ref blnMultiLineText, lngDirection);
		}
		
		/// <summary>
		/// The delimiter and display mode are by value; path, row, column and remove-quotes flag
		/// are by ref.
		/// </summary>
		public virtual short TextFileToExcel(ref String strTextFile, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] System.String strDelimiter, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnRemoveQuotes)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TextFileToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.TextFileToExcel(ref strTextFile, ref lngRow, ref lngCol, strDelimiter, lngDisplay, ref blnRemoveQuotes);
		}
		
		/// <summary>
		/// The display mode is by value; grid, row, column and heading flag are by ref.
		/// </summary>
		public virtual short DataGridToExcel(ref Object dg, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnIncludeHeadings)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DataGridToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.DataGridToExcel(ref dg, ref lngRow, ref lngCol, lngDisplay, ref blnIncludeHeadings);
		}
		
		/// <summary>
		/// Mixes sheet and grid coordinates: the sheet column is a ColType, while the grid start
		/// column is an Int16 by ref and the grid end pair is by value.
		/// </summary>
		public virtual short HFlexGridToExcel(ref Object fg, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Int32 lngStartRow, [Optional] ref System.Int16 lngStartCol, [Optional] System.Int32 lngEndRow, [Optional] System.Int16 lngEndCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("HFlexGridToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.HFlexGridToExcel(ref fg, ref lngRow, ref lngCol, lngDisplay, ref lngStartRow, ref lngStartCol, lngEndRow, lngEndCol);
		}
		
		/// <summary>
		/// Same argument shape as HFlexGridToExcel.
		/// </summary>
		public virtual short FlexGridToExcel(ref Object fg, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Int32 lngStartRow, [Optional] ref System.Int16 lngStartCol, [Optional] System.Int32 lngEndRow, [Optional] System.Int16 lngEndCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("FlexGridToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.FlexGridToExcel(ref fg, ref lngRow, ref lngCol, lngDisplay, ref lngStartRow, ref lngStartCol, lngEndRow, lngEndCol);
		}
		
		/// <summary>
		/// File list box and array Objects plus an optional selected-only flag.
		/// </summary>
		public virtual short FileListBoxToOneDArray(ref Object flb, ref Object varArray, [Optional] ref System.Boolean blnSelectedOnly)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("FileListBoxToOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.FileListBoxToOneDArray(ref flb, ref varArray, ref blnSelectedOnly);
		}
		
		/// <summary>
		/// Row, column and direction are by value; the list box and selected-only flag are by ref.
		/// </summary>
		public virtual short FileListBoxToExcel(ref Object flb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnSelectedOnly)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("FileListBoxToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.FileListBoxToExcel(ref flb, lngRow, lngCol, lngDirection, ref blnSelectedOnly);
		}
		
		/// <summary>
		/// Directory list box and array, both Object by ref.
		/// </summary>
		public virtual short DirListBoxToOneDArray(ref Object dlb, ref Object varArray)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DirListBoxToOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.DirListBoxToOneDArray(ref dlb, ref varArray);
		}
		
		/// <summary>
		/// Same passing modes as FileListBoxToExcel.
		/// </summary>
		public virtual short DirListBoxToExcel(ref Object dlb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnSelectedOnly)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DirListBoxToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.DirListBoxToExcel(ref dlb, lngRow, lngCol, lngDirection, ref blnSelectedOnly);
		}
		
		/// <summary>
		/// Same passing modes as FileListBoxToExcel.
		/// </summary>
		public virtual short DriveListBoxToExcel(ref Object dlb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnSelectedOnly)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DriveListBoxToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.DriveListBoxToExcel(ref dlb, lngRow, lngCol, lngDirection, ref blnSelectedOnly);
		}
		
		/// <summary>
		/// Same shape as DirListBoxToOneDArray.
		/// </summary>
		public virtual short DriveListBoxToOneDArray(ref Object dlb, ref Object varArray)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("DriveListBoxToOneDArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.DriveListBoxToOneDArray(ref dlb, ref varArray);
		}
		
		/// <summary>
		/// Label Object and coordinates, all by ref.
		/// </summary>
		public virtual short LabelToExcel(ref Object lbl, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("LabelToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.LabelToExcel(ref lbl, ref lngRow, ref lngCol);
		}
		
		/// <summary>
		/// Same passing modes as FileListBoxToExcel.
		/// </summary>
		public virtual short ComboBoxToExcel(ref Object cb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnSelectedOnly)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ComboBoxToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.ComboBoxToExcel(ref cb, lngRow, lngCol, lngDirection, ref blnSelectedOnly);
		}
		
		/// <summary>
		/// The display mode is by value; the list view, row, column and two flags are by ref.
		/// </summary>
		public virtual short ListViewToExcel(ref Object lv, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnSelectedOnly, [Optional] ref System.Boolean blnIncludeHeadings)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ListViewToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.ListViewToExcel(ref lv, ref lngRow, ref lngCol, lngDisplay, ref blnSelectedOnly, ref blnIncludeHeadings);
		}
		
		/// <summary>
		/// Same passing modes as FileListBoxToExcel.
		/// </summary>
		public virtual short ListBoxToExcel(ref Object lb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection, [Optional] ref System.Boolean blnSelectedOnly)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ListBoxToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.ListBoxToExcel(ref lb, lngRow, lngCol, lngDirection, ref blnSelectedOnly);
		}
		
		/// <summary>
		/// Row, column and direction are by value; only the text box is by ref.
		/// </summary>
		public virtual short RichTextBoxToExcel(ref Object tb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("RichTextBoxToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.RichTextBoxToExcel(ref tb, lngRow, lngCol, lngDirection);
		}
		
		/// <summary>
		/// All three arguments are by ref, unlike RichTextBoxToExcel.
		/// </summary>
		public virtual short MaskedTextBoxToExcel(ref Object tb, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("MaskedTextBoxToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.MaskedTextBoxToExcel(ref tb, ref lngRow, ref lngCol);
		}
		
		/// <summary>
		/// Same passing modes as RichTextBoxToExcel.
		/// </summary>
		public virtual short TextBoxToExcel(ref Object tb, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DirectionType lngDirection)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TextBoxToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.TextBoxToExcel(ref tb, lngRow, lngCol, lngDirection);
		}
		
		/// <summary>
		/// The delimiter is by value; array, path and quote flag are by ref.
		/// </summary>
		public virtual short TwoDArrayToTextFile(ref Object varArray, ref String strTextFile, [Optional] System.String strDelimiter, [Optional] ref System.Boolean blnQuotes)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TwoDArrayToTextFile", ActiveXInvokeKind.MethodInvoke);
			return ocx.TwoDArrayToTextFile(ref varArray, ref strTextFile, strDelimiter, ref blnQuotes);
		}
		
		/// <summary>
		/// Array, list view and an optional selection Object, all by ref.
		/// </summary>
		public virtual short TwoDArrayToListView(ref Object varArray, ref Object lv, [Optional] ref Object varSelectItems)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TwoDArrayToListView", ActiveXInvokeKind.MethodInvoke);
			return ocx.TwoDArrayToListView(ref varArray, ref lv, ref varSelectItems);
		}
		
		/// <summary>
		/// The target is a typed VBA.Collection by ref.
		/// </summary>
		public virtual short TwoDArrayToCollection(ref Object varArray, ref VBA.Collection cl)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TwoDArrayToCollection", ActiveXInvokeKind.MethodInvoke);
			return ocx.TwoDArrayToCollection(ref varArray, ref cl);
		}
		
		/// <summary>
		/// Array and dictionary, both Object by ref.
		/// </summary>
		public virtual short TwoDArrayToDictionary(ref Object varArray, ref Object dt)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TwoDArrayToDictionary", ActiveXInvokeKind.MethodInvoke);
			return ocx.TwoDArrayToDictionary(ref varArray, ref dt);
		}
		
		/// <summary>
		/// Array and grid, both Object by ref.
		/// </summary>
		public virtual short TwoDArrayToFlexGrid(ref Object varArray, ref Object fg)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TwoDArrayToFlexGrid", ActiveXInvokeKind.MethodInvoke);
			return ocx.TwoDArrayToFlexGrid(ref varArray, ref fg);
		}
		
		/// <summary>
		/// Array, tree view and an optional expand flag, all by ref.
		/// </summary>
		public virtual short TwoDArrayToTreeView(ref Object varArray, ref Object tv, [Optional] ref System.Boolean blnExpandAll)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TwoDArrayToTreeView", ActiveXInvokeKind.MethodInvoke);
			return ocx.TwoDArrayToTreeView(ref varArray, ref tv, ref blnExpandAll);
		}
		
		/// <summary>
		/// The display mode is by value; array, row, column and fix-data flag are by ref.
		/// </summary>
		public virtual short TwoDArrayToExcel(ref Object varArray, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnFixData)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("TwoDArrayToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.TwoDArrayToExcel(ref varArray, ref lngRow, ref lngCol, lngDisplay, ref blnFixData);
		}
		
		/// <summary>
		/// Same passing modes as TwoDArrayToExcel.
		/// </summary>
		public virtual short OneDArrayToExcel(ref Object varArray, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnFixData)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("OneDArrayToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.OneDArrayToExcel(ref varArray, ref lngRow, ref lngCol, lngDisplay, ref blnFixData);
		}
		
		/// <summary>
		/// New name first, then an optional worksheet Object and switch flag.
		/// </summary>
		public virtual short NameWorksheet(ref String strNewName, [Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("NameWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.NameWorksheet(ref strNewName, ref varWorksheet, ref blnSwitchToExcel);
		}
		
		/// <summary>
		/// Worksheet Object plus an optional switch flag, both by ref.
		/// </summary>
		public virtual short ActivateWorksheet(ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("ActivateWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.ActivateWorksheet(ref varWorksheet, ref blnSwitchToExcel);
		}
		
		/// <summary>
		/// Returns an Int32 count directly from the control.
		/// </summary>
		public virtual System.Int32 WorksheetCount()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("WorksheetCount", ActiveXInvokeKind.MethodInvoke);
			return ocx.WorksheetCount();
		}
		
		/// <summary>
		/// Forwards with no arguments.
		/// </summary>
		public virtual short SwitchToExcel()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SwitchToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.SwitchToExcel();
		}
		
		/// <summary>
		/// Returns nothing; the save flag is by ref.
		/// </summary>
		public virtual void CloseExcel(ref System.Boolean blnSave)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("CloseExcel", ActiveXInvokeKind.MethodInvoke);
			ocx.CloseExcel(ref blnSave);
		}
		
		/// <summary>
		/// All five arguments are by value, so nothing is handed back through them.
		/// </summary>
		public virtual short MultiLineTextToExcel(System.String strText, System.Int32 lngRow, Excel_OCX.ColType lngCol, [Optional] System.String strDelimiter, [Optional] Excel_OCX.DirectionType lngDirection)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("MultiLineTextToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.MultiLineTextToExcel(strText, lngRow, lngCol, strDelimiter, lngDirection);
		}
		
		/// <summary>
		/// Text and coordinates, all by ref.
		/// </summary>
		public virtual short SingleLineTextToExcel(ref String strText, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("SingleLineTextToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.SingleLineTextToExcel(ref strText, ref lngRow, ref lngCol);
		}
		
		/// <summary>
		/// Seven arguments, all carrying the Optional attribute, including two password strings and
		/// a hide flag.
		/// </summary>
		public virtual short OpenWorkbook([Optional] ref String strWorkbook, [Optional] ref Object varWorksheet, [Optional] ref System.Boolean blnSwitchToExcel, [Optional] ref String strPassword, [Optional] ref String strWriteResPassword, [Optional] ref String strFormCaption, [Optional] ref System.Boolean blnHideExcel)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("OpenWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.OpenWorkbook(ref strWorkbook, ref varWorksheet, ref blnSwitchToExcel, ref strPassword, ref strWriteResPassword, ref strFormCaption, ref blnHideExcel);
		}
		
		/// <summary>
		/// Optional case flag, CellDataType, CellPartType and a cell string follow the search text.
		/// </summary>
		public virtual short FindInWorksheet(ref String strTextToFind, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref String strCell)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("FindInWorksheet", ActiveXInvokeKind.MethodInvoke);
			return ocx.FindInWorksheet(ref strTextToFind, ref blnCaseSensitive, ref lngCellData, ref lngCellPart, ref strCell);
		}
		
		/// <summary>
		/// Same as FindInWorksheet with a range string placed first.
		/// </summary>
		public virtual short FindInRange(ref String strRange, ref String strTextToFind, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref String strCell)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("FindInRange", ActiveXInvokeKind.MethodInvoke);
			return ocx.FindInRange(ref strRange, ref strTextToFind, ref blnCaseSensitive, ref lngCellData, ref lngCellPart, ref strCell);
		}
		
		/// <summary>
		/// Returns an Int32 rather than a status short; varCells is an Object by ref through which
		/// the control can hand data back.
		/// </summary>
		public virtual System.Int32 FindInWorksheetAndReplace(ref String strTextToFind, ref String strReplaceWithText, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref System.Boolean blnReplaceAll, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("FindInWorksheetAndReplace", ActiveXInvokeKind.MethodInvoke);
			return ocx.FindInWorksheetAndReplace(ref strTextToFind, ref strReplaceWithText, ref blnCaseSensitive, ref lngCellData, ref lngCellPart, ref blnReplaceAll, ref lngPattern, ref varCells);
		}
		
		/// <summary>
		/// Same as FindInWorksheetAndReplace with a range string placed first.
		/// </summary>
		public virtual System.Int32 FindInRangeAndReplace(ref String strRange, ref String strTextToFind, ref String strReplaceWithText, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref System.Boolean blnReplaceAll, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("FindInRangeAndReplace", ActiveXInvokeKind.MethodInvoke);
			return ocx.FindInRangeAndReplace(ref strRange, ref strTextToFind, ref strReplaceWithText, ref blnCaseSensitive, ref lngCellData, ref lngCellPart, ref blnReplaceAll, ref lngPattern, ref varCells);
		}
		
		/// <summary>
		/// The pattern comes before the cell data and part types here, whereas the replace variants
		/// place it after them.
		/// </summary>
		public virtual System.Int32 FindInWorksheetAndHighlight(ref String strTextToFind, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("FindInWorksheetAndHighlight", ActiveXInvokeKind.MethodInvoke);
			return ocx.FindInWorksheetAndHighlight(ref strTextToFind, ref blnCaseSensitive, ref lngPattern, ref lngCellData, ref lngCellPart, ref varCells);
		}
		
		/// <summary>
		/// Same as FindInWorksheetAndHighlight with a range string placed first.
		/// </summary>
		public virtual System.Int32 FindInRangeAndHighlight(ref String strRange, ref String strTextToFind, [Optional] ref System.Boolean blnCaseSensitive, [Optional] ref Excel_OCX.PatternType lngPattern, [Optional] ref Excel_OCX.CellDataType lngCellData, [Optional] ref Excel_OCX.CellPartType lngCellPart, [Optional] ref Object varCells)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("FindInRangeAndHighlight", ActiveXInvokeKind.MethodInvoke);
			return ocx.FindInRangeAndHighlight(ref strRange, ref strTextToFind, ref blnCaseSensitive, ref lngPattern, ref lngCellData, ref lngCellPart, ref varCells);
		}
		
		/// <summary>
		/// The row is by value while the array and column are by ref.
		/// </summary>
		public virtual short InsertHyperlinks(ref Object varArray, System.Int32 lngRow, ref Excel_OCX.ColType lngCol)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertHyperlinks", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertHyperlinks(ref varArray, lngRow, ref lngCol);
		}
		
		/// <summary>
		/// Range and address are required; screen tip and display text carry the Optional
		/// attribute.
		/// </summary>
		public virtual short InsertHyperlink(ref String strRange, ref String strAddress, [Optional] ref String strScreenTip, [Optional] ref String strDisplayText)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("InsertHyperlink", ActiveXInvokeKind.MethodInvoke);
			return ocx.InsertHyperlink(ref strRange, ref strAddress, ref strScreenTip, ref strDisplayText);
		}
		
		/// <summary>
		/// Credential strings come first and stay in the caller's variables; recipients are an
		/// Object, then optional subject and receipt flag.
		/// </summary>
		public virtual short EmailWorkbook(ref String strUsername, ref String strPassword, ref Object varRecipients, [Optional] ref String strSubject, [Optional] ref System.Boolean blnReturnReceipt)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("EmailWorkbook", ActiveXInvokeKind.MethodInvoke);
			return ocx.EmailWorkbook(ref strUsername, ref strPassword, ref varRecipients, ref strSubject, ref blnReturnReceipt);
		}
		
		/// <summary>
		/// File path and recordset Object, both by ref.
		/// </summary>
		public virtual short XMLFileToRecordset(ref String strXMLFile, ref Object objRecd)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("XMLFileToRecordset", ActiveXInvokeKind.MethodInvoke);
			return ocx.XMLFileToRecordset(ref strXMLFile, ref objRecd);
		}
		
		/// <summary>
		/// Path, array and an optional heading flag, all by ref.
		/// </summary>
		public virtual short XMLFileToArray(ref String strXMLFile, ref Object varArray, [Optional] ref System.Boolean blnIncludeHeadings)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("XMLFileToArray", ActiveXInvokeKind.MethodInvoke);
			return ocx.XMLFileToArray(ref strXMLFile, ref varArray, ref blnIncludeHeadings);
		}
		
		/// <summary>
		/// The display mode is by value; path, row, column and heading flag are by ref.
		/// </summary>
		public virtual short XMLFileToExcel(ref String strXMLFile, ref System.Int32 lngRow, ref Excel_OCX.ColType lngCol, [Optional] Excel_OCX.DisplayType lngDisplay, [Optional] ref System.Boolean blnIncludeHeadings)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("XMLFileToExcel", ActiveXInvokeKind.MethodInvoke);
			return ocx.XMLFileToExcel(ref strXMLFile, ref lngRow, ref lngCol, lngDisplay, ref blnIncludeHeadings);
		}
		
		/// <summary>
		/// Returns a System.Boolean directly, unlike the status-short wrappers.
		/// </summary>
		public virtual System.Boolean IsExcelUp()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("IsExcelUp", ActiveXInvokeKind.MethodInvoke);
			return ocx.IsExcelUp();
		}
		
		/// <summary>
		/// Returns a String, not a boolean, despite the question-style name.
		/// </summary>
		public virtual System.String IsExcelAvailable()
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("IsExcelAvailable", ActiveXInvokeKind.MethodInvoke);
			return ocx.IsExcelAvailable();
		}
		
		/// <summary>
		/// Returns whatever Object the control yields for the range, without conversion.
		/// </summary>
		public virtual System.Object GetCellValue(ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetCellValue", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetCellValue(ref strRange);
		}
		
		/// <summary>
		/// Returns a String for the range.
		/// </summary>
		public virtual System.String GetCellText(ref String strRange)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetCellText", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetCellText(ref strRange);
		}
		
		/// <summary>
		/// Range and array, both by ref; returns a status short.
		/// </summary>
		public virtual short GetCellProperties(ref String strRange, ref Object varArray)
		{
			if (ocx == null)
				throw new InvalidActiveXStateException("GetCellProperties", ActiveXInvokeKind.MethodInvoke);
			return ocx.GetCellProperties(ref strRange, ref varArray);
		}

		/// <summary>
		/// AxHost calls this override when event sinks should be connected. The multicaster must
		/// exist before the cookie, because the cookie constructor hands it to the control's
		/// connection point for the event interface named in the typeof argument.
		/// </summary>
		protected override void CreateSink()
		{
			// Any exception here, from building the multicaster or from connecting it, is
			// discarded, so the control then runs without event delivery and cookie may stay
			// unassigned.
			try
			{
				eventMulticaster = new AxExcelOCXEventMulticaster(this);
				// The three-argument cookie constructor reports a failed connection by throwing,
				// which the empty catch below absorbs.
				cookie           = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(Excel_OCX.__ExcelOCX));
			}
			catch ( Exception )
			{
			}
		}

		/// <summary>
		/// AxHost calls this override when event sinks should be released; it undoes the connection
		/// made in CreateSink.
		/// </summary>
		protected override void DetachSink()
		{
			try
			{
				// If CreateSink never assigned the cookie, this call throws and the empty catch
				// absorbs it, so DetachSink returns normally either way.
				cookie.Disconnect();
			}
			catch ( Exception )
			{
			}
		}
		
		/// <summary>
		/// AxHost calls this override once the underlying control exists; it is the only place ocx
		/// is set, and each wrapper depends on that assignment.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				// The explicit cast throws if the control does not implement the interface; that
				// exception is discarded, leaving ocx null, so every wrapper then throws
				// InvalidActiveXStateException.
				ocx = (Excel_OCX._ExcelOCX) GetOcx();
			}
			catch ( Exception )
			{
			}
		}
	}
}
