/*
 * Hosts a COM ActiveX control inside Windows Forms by deriving from AxHost and exposing the
 * control's interface as ordinary .NET methods and events. AttachInterfaces casts the running
 * control to Word_OCX._WordOCX and stores it in ocx. Every public wrapper method then checks ocx,
 * throws InvalidActiveXStateException naming itself when ocx is null, and otherwise forwards its
 * arguments in the same order and passes back whatever the control returns. CreateSink connects an
 * AxWordOCXEventMulticaster to the control's __WordOCX event interface and keeps the connection
 * cookie so that DetachSink can disconnect it. The three internal Raise methods re-publish
 * incoming notifications as the CurrentField, CurrentColumn and CurrentRow events.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Security.Permissions;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using Microsoft.Win32;
using AxHost = System.Windows.Forms.AxHost;
using VBA;

namespace AxWord_OCX
{
    /// <summary>
    /// The CLSID here is written with braces and the constructor passes it without them; both must
    /// name the same COM class. DefaultEvent makes CurrentRow the event the designer wires up
    /// first, and DesignTimeVisible lets the control appear on a design surface.
    /// </summary>
    [AxHost.ClsidAttribute("{819E0DDB-B271-47A1-ADC6-912F7CDCEF96}")]
    [DefaultEvent("CurrentRow")]
    [DesignTimeVisible(true)]
    public class AxWordOCX : AxHost
    {
        /// <summary>
        /// The base constructor only records the CLSID. ocx stays null until AxHost creates the
        /// ActiveX instance and calls AttachInterfaces, so none of the wrapper methods can be used
        /// right after construction.
        /// </summary>
        public AxWordOCX()
            : base("819E0DDB-B271-47A1-ADC6-912F7CDCEF96")
        {
        }
        
        /// <summary>
        /// This reference is shared by every wrapper method and is set only in AttachInterfaces.
        /// While it is null, each wrapper throws before touching COM, so this one field decides
        /// whether the whole public surface works.
        /// </summary>
        private Word_OCX._WordOCX ocx = null;
        
        /// <summary>
        /// Created in CreateSink and handed to the connection point, which makes it the object that
        /// receives the control's outgoing calls. It is kept in a field for as long as the
        /// connection lasts.
        /// </summary>
        private AxWordOCXEventMulticaster eventMulticaster = null;
        
        /// <summary>
        /// Handle for the connection made in CreateSink. DetachSink needs it to call Disconnect. It
        /// stays null if CreateSink failed.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Raised through RaiseOnCurrentField. Handlers receive the sender and event object exactly
        /// as the sink supplies them.
        /// </summary>
        public event __WordOCX_CurrentFieldEventHandler CurrentField;
        /// <summary>
        /// Raised through RaiseOnCurrentColumn and follows the same pass-through pattern as
        /// CurrentField.
        /// </summary>
        public event __WordOCX_CurrentColumnEventHandler CurrentColumn;
        /// <summary>
        /// Raised through RaiseOnCurrentRow. This is also the class's DefaultEvent, so the designer
        /// generates its handler on double-click.
        /// </summary>
        public event __WordOCX_CurrentRowEventHandler CurrentRow;
    
        /// <summary>
        /// Both arguments go by reference, so the control can rearrange arrArray in place or hand
        /// back a different object. sortOrder is a managed object[] and may also be replaced by the
        /// callee. The short result is returned untouched, because this wrapper does not interpret
        /// status codes.
        /// </summary>
        public virtual short SortTwoDArray(ref object arrArray, ref object[] sortOrder)
        {
            // The same guard opens every wrapper below. ocx is null before AttachInterfaces has
            // obtained the interface, or if the cast there failed and was swallowed. Calling
            // through it then would produce a bare NullReferenceException instead of an error that
            // names the method.
            if (ocx == null)
            {
                // The exception carries the method name and the MethodInvoke kind, so a caller can
                // tell which wrapper was invoked too early. Nothing reaches the control in that
                // case.
                throw new AxHost.InvalidActiveXStateException("SortTwoDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // There is no try block, so any exception raised while calling the control propagates
            // to the caller unchanged.
            return ocx.SortTwoDArray(ref arrArray, ref sortOrder);
        }
        
        /// <summary>
        /// strText and strDelimiter go by value, so anything the control does to them never reaches
        /// the caller; only varArray can come back changed. The wrapper supplies no default of its
        /// own for the optional delimiter.
        /// </summary>
        public virtual short MultiLineTextToOneDArray(string strText, ref object varArray, [Optional] string strDelimiter)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("MultiLineTextToOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.MultiLineTextToOneDArray(strText, ref varArray, strDelimiter);
        }
        
        /// <summary>
        /// strFile and all four placement floats travel by reference, so values the control writes
        /// into them are visible to the caller after the call. They are forwarded in declared order
        /// with no unit conversion or range check on the .NET side.
        /// </summary>
        public virtual short InsertLinkedPicture(ref string strFile, [Optional] ref float sngLeft, [Optional] ref float sngTop, [Optional] ref float sngWidth, [Optional] ref float sngHeight)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("InsertLinkedPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.InsertLinkedPicture(ref strFile, ref sngLeft, ref sngTop, ref sngWidth, ref sngHeight);
        }
        
        /// <summary>
        /// Takes no arguments. The only work done on the .NET side is the null guard, and the
        /// control's short result comes back as is.
        /// </summary>
        public virtual short InsertPageBreak()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("InsertPageBreak", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.InsertPageBreak();
        }
        
        /// <summary>
        /// Same parameter shape as InsertLinkedPicture: strFile plus four optional floats, each by
        /// reference and forwarded in the same positions. Only the target COM method differs.
        /// </summary>
        public virtual short InsertPicture(ref string strFile, [Optional] ref float sngLeft, [Optional] ref float sngTop, [Optional] ref float sngWidth, [Optional] ref float sngHeight)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("InsertPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.InsertPicture(ref strFile, ref sngLeft, ref sngTop, ref sngWidth, ref sngHeight);
        }
        
        /// <summary>
        /// Twenty-two parameters are forwarded by position. lngStartRow and lngStartCol are by
        /// reference, but lngEndRow and lngEndCol are by value, so only the start coordinates can
        /// come back changed. The long run of adjacent bool flags means two swapped arguments would
        /// still compile, so the order must match the interface exactly.
        /// </summary>
        public virtual short HFlexGridToWordTable(ref object fg, [Optional] ref int lngStartRow, [Optional] ref int lngStartCol, [Optional] int lngEndRow, [Optional] int lngEndCol, [Optional] ref Word_OCX.TableType lngTableType, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref short intColumnWidth, [Optional] ref bool blnBorders, [Optional] ref bool blnShading, [Optional] ref bool blnFont, [Optional] ref bool blnColor, [Optional] ref bool blnHeadingRows, [Optional] ref bool blnLastRow, [Optional] ref bool blnFirstColumn, [Optional] ref bool blnLastColumn, [Optional] ref bool blnAutoFit, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("HFlexGridToWordTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.HFlexGridToWordTable(ref fg, ref lngStartRow, ref lngStartCol, lngEndRow, lngEndCol, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// The signature is identical to HFlexGridToWordTable and is forwarded the same way.
        /// Because the call must match the Word_OCX._WordOCX declaration, any change to this
        /// parameter list has to be mirrored there or the project stops compiling.
        /// </summary>
        public virtual short FlexGridToWordTable(ref object fg, [Optional] ref int lngStartRow, [Optional] ref int lngStartCol, [Optional] int lngEndRow, [Optional] int lngEndCol, [Optional] ref Word_OCX.TableType lngTableType, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref short intColumnWidth, [Optional] ref bool blnBorders, [Optional] ref bool blnShading, [Optional] ref bool blnFont, [Optional] ref bool blnColor, [Optional] ref bool blnHeadingRows, [Optional] ref bool blnLastRow, [Optional] ref bool blnFirstColumn, [Optional] ref bool blnLastColumn, [Optional] ref bool blnAutoFit, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("FlexGridToWordTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.FlexGridToWordTable(ref fg, ref lngStartRow, ref lngStartCol, lngEndRow, lngEndCol, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// varArray is the output slot. lngEndCol is declared short while lngEndRow is int, so an
        /// end column above 32767 cannot be expressed at this boundary. Both end values go by value
        /// and both start values go by reference.
        /// </summary>
        public virtual short HFlexGridToArray(ref object fg, ref object varArray, [Optional] ref int lngStartRow, [Optional] ref int lngStartCol, [Optional] int lngEndRow, [Optional] short lngEndCol)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("HFlexGridToArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.HFlexGridToArray(ref fg, ref varArray, ref lngStartRow, ref lngStartCol, lngEndRow, lngEndCol);
        }
        
        /// <summary>
        /// varArray is passed by reference so the control can place a new array object in it.
        /// Whatever it assigns replaces the caller's variable.
        /// </summary>
        public virtual short GetDocumentNames(ref object varArray)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetDocumentNames", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetDocumentNames(ref varArray);
        }
        
        /// <summary>
        /// objWordDocument receives an object from the control through the reference. The wrapper
        /// neither checks its type nor releases it, so what happens to that COM object afterwards
        /// is up to the caller.
        /// </summary>
        public virtual short GetDocumentObject(ref object objWordDocument)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetDocumentObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetDocumentObject(ref objWordDocument);
        }
        
        /// <summary>
        /// Works like GetDocumentObject. The object returned through objWordApp is passed on
        /// untyped, and the short result comes back without interpretation.
        /// </summary>
        public virtual short GetWordObject(ref object objWordApp)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetWordObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetWordObject(ref objWordApp);
        }
        
        /// <summary>
        /// Same shape as HFlexGridToArray, including the short lngEndCol, by-value end coordinates
        /// and by-reference start coordinates. The call goes to the control's FlexGridToArray
        /// instead.
        /// </summary>
        public virtual short FlexGridToArray(ref object fg, ref object varArray, [Optional] ref int lngStartRow, [Optional] ref int lngStartCol, [Optional] int lngEndRow, [Optional] short lngEndCol)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("FlexGridToArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.FlexGridToArray(ref fg, ref varArray, ref lngStartRow, ref lngStartCol, lngEndRow, lngEndCol);
        }
        
        /// <summary>
        /// Both strings and both flags are by reference, so the control may change any of them and
        /// the caller sees the result. Because these are ref parameters, C# callers must pass
        /// variables of exactly these types.
        /// </summary>
        public virtual short FindInDocumentAndReplace(ref string strTextToFind, ref string strReplaceWithText, [Optional] ref bool blnMatchCase, [Optional] ref bool blnMatchWholeWord)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("FindInDocumentAndReplace", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.FindInDocumentAndReplace(ref strTextToFind, ref strReplaceWithText, ref blnMatchCase, ref blnMatchWholeWord);
        }
        
        /// <summary>
        /// flb is a plain object and is not type-checked here, so whatever the caller supplies
        /// reaches the COM method. blnSelectedOnly is optional and forwarded by reference.
        /// </summary>
        public virtual short FileListBoxToOneDArray(ref object flb, ref object varArray, [Optional] ref bool blnSelectedOnly)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("FileListBoxToOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.FileListBoxToOneDArray(ref flb, ref varArray, ref blnSelectedOnly);
        }
        
        /// <summary>
        /// Eighteen by-reference parameters are forwarded in order. The adjacent bool flags from
        /// blnItalic through blnStrikeThrough mean a swapped pair would still compile, so the
        /// positions must stay aligned with the interface declaration.
        /// </summary>
        public virtual short FileListBoxToWord(ref object flb, ref string strDelimiter, [Optional] ref bool blnSelectedOnly, [Optional] ref string strEndOfDataChar, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("FileListBoxToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.FileListBoxToWord(ref flb, ref strDelimiter, ref blnSelectedOnly, ref strEndOfDataChar, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// Both objects go by reference. dlb is handed over untyped and unchecked, and varArray
        /// receives whatever the control assigns to it.
        /// </summary>
        public virtual short DriveListBoxToOneDArray(ref object dlb, ref object varArray)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DriveListBoxToOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DriveListBoxToOneDArray(ref dlb, ref varArray);
        }
        
        /// <summary>
        /// The formatting run matches FileListBoxToWord without blnSelectedOnly. strDelimiter is
        /// required; every later parameter is optional and by reference.
        /// </summary>
        public virtual short DriveListBoxToWord(ref object dlb, ref string strDelimiter, [Optional] ref string strEndOfDataChar, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DriveListBoxToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DriveListBoxToWord(ref dlb, ref strDelimiter, ref strEndOfDataChar, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// Matches DriveListBoxToWord one for one, including the parameter name dlb. Only the COM
        /// method that receives the call differs.
        /// </summary>
        public virtual short DirListBoxToWord(ref object dlb, ref string strDelimiter, [Optional] ref string strEndOfDataChar, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DirListBoxToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DirListBoxToWord(ref dlb, ref strDelimiter, ref strEndOfDataChar, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// Mirrors DriveListBoxToOneDArray: dlb and varArray both go by reference, and the result
        /// is returned unchanged.
        /// </summary>
        public virtual short DirListBoxToOneDArray(ref object dlb, ref object varArray)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DirListBoxToOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DirListBoxToOneDArray(ref dlb, ref varArray);
        }
        
        /// <summary>
        /// blnIncludeKeys sits between strDelimiter and the formatting run. Like every other
        /// parameter here it is by reference and forwarded in position.
        /// </summary>
        public virtual short DictionaryToWord(ref object dt, ref string strDelimiter, [Optional] ref bool blnIncludeKeys, [Optional] ref string strEndOfDataChar, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DictionaryToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DictionaryToWord(ref dt, ref strDelimiter, ref blnIncludeKeys, ref strEndOfDataChar, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// dt, varArray and the optional blnIncludeKeys all go by reference and are forwarded
        /// without conversion.
        /// </summary>
        public virtual short DictionaryToArray(ref object dt, ref object varArray, [Optional] ref bool blnIncludeKeys)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DictionaryToArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DictionaryToArray(ref dt, ref varArray, ref blnIncludeKeys);
        }
        
        /// <summary>
        /// strText is by reference, so text the control produces lands in the caller's variable.
        /// strEndOfRowChar is required, while strEndOfArrayChar and blnQuotes are optional.
        /// </summary>
        public virtual short OneDArrayToText(ref object varArray, ref string strText, ref string strEndOfRowChar, [Optional] ref string strEndOfArrayChar, [Optional] ref bool blnQuotes)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OneDArrayToText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.OneDArrayToText(ref varArray, ref strText, ref strEndOfRowChar, ref strEndOfArrayChar, ref blnQuotes);
        }
        
        /// <summary>
        /// strTextFile is a path string passed by reference. The wrapper does not check that the
        /// path exists or can be written before making the call.
        /// </summary>
        public virtual short OneDArrayToTextFile(ref object varArray, ref string strTextFile, [Optional] ref bool blnQuotes)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OneDArrayToTextFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.OneDArrayToTextFile(ref varArray, ref strTextFile, ref blnQuotes);
        }
        
        /// <summary>
        /// varArray and tv are both by reference. blnExpandAll is optional and the wrapper gives it
        /// no default.
        /// </summary>
        public virtual short TwoDArrayToTreeView(ref object varArray, ref object tv, [Optional] ref bool blnExpandAll)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TwoDArrayToTreeView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TwoDArrayToTreeView(ref varArray, ref tv, ref blnExpandAll);
        }
        
        /// <summary>
        /// strDelimiter goes by value while the other three go by reference, as the interface
        /// declares them. A delimiter changed by the control is therefore never seen by the caller.
        /// </summary>
        public virtual short TwoDArrayToTextFile(ref object varArray, ref string strTextFile, [Optional] string strDelimiter, [Optional] ref bool blnQuotes)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TwoDArrayToTextFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TwoDArrayToTextFile(ref varArray, ref strTextFile, strDelimiter, ref blnQuotes);
        }
        
        /// <summary>
        /// Unlike TwoDArrayToTextFile, strDelimiter here is a required by-reference string,
        /// followed by the required strEndOfRowChar. Only blnQuotes is optional.
        /// </summary>
        public virtual short TwoDArrayToText(ref object varArray, ref string strText, ref string strDelimiter, ref string strEndOfRowChar, [Optional] ref bool blnQuotes)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TwoDArrayToText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TwoDArrayToText(ref varArray, ref strText, ref strDelimiter, ref strEndOfRowChar, ref blnQuotes);
        }
        
        /// <summary>
        /// strText is the only required parameter. The fourteen optional ones follow the formatting
        /// order shared by the other ToWord wrappers and are forwarded by reference.
        /// </summary>
        public virtual short TextToWord(ref string strText, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TextToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TextToWord(ref strText, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// varArray is the only required parameter. From lngTableType onward the options follow the
        /// same order as the FlexGrid table wrappers.
        /// </summary>
        public virtual short TwoDArrayToWordTable(ref object varArray, [Optional] ref Word_OCX.TableType lngTableType, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref short intColumnWidth, [Optional] ref bool blnBorders, [Optional] ref bool blnShading, [Optional] ref bool blnFont, [Optional] ref bool blnColor, [Optional] ref bool blnHeadingRows, [Optional] ref bool blnLastRow, [Optional] ref bool blnFirstColumn, [Optional] ref bool blnLastColumn, [Optional] ref bool blnAutoFit, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TwoDArrayToWordTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TwoDArrayToWordTable(ref varArray, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// varArray and fg are both required and by reference. No shape or rank check of the array
        /// happens on the .NET side.
        /// </summary>
        public virtual short TwoDArrayToFlexGrid(ref object varArray, ref object fg)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TwoDArrayToFlexGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TwoDArrayToFlexGrid(ref varArray, ref fg);
        }
        
        /// <summary>
        /// Eighteen parameters, of which varArray and strHTMLFile are required. lngTableAlign and
        /// lngTableCellAlign share the type Word_OCX.TableAlignType, so swapping them would compile
        /// silently; the call keeps them in declared order.
        /// </summary>
        public virtual short TwoDArrayToHTMLFile(ref object varArray, ref string strHTMLFile, [Optional] ref string strPageHeading, [Optional] ref string strPageTitle, [Optional] ref string strPageBackground, [Optional] ref string strPageBackgroundColor, [Optional] ref Word_OCX.TableAlignType lngTableAlign, [Optional] ref string strBackground, [Optional] ref string strBackgroundColor, [Optional] ref short intBorder, [Optional] ref string strBorderColor, [Optional] ref short intCellSpacing, [Optional] ref short intCellPadding, [Optional] ref short intWidthPct, [Optional] ref Word_OCX.TableAlignType lngTableCellAlign, [Optional] ref bool blnWrapCellData, [Optional] ref bool blnBoldFirstRow, [Optional] ref bool blnBoldFirstColumn)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TwoDArrayToHTMLFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TwoDArrayToHTMLFile(ref varArray, ref strHTMLFile, ref strPageHeading, ref strPageTitle, ref strPageBackground, ref strPageBackgroundColor, ref lngTableAlign, ref strBackground, ref strBackgroundColor, ref intBorder, ref strBorderColor, ref intCellSpacing, ref intCellPadding, ref intWidthPct, ref lngTableCellAlign, ref blnWrapCellData, ref blnBoldFirstRow, ref blnBoldFirstColumn);
        }
        
        /// <summary>
        /// varSelectItems is an optional object passed by reference and handed on as is, together
        /// with the required varArray and lv.
        /// </summary>
        public virtual short TwoDArrayToListView(ref object varArray, ref object lv, [Optional] ref object varSelectItems)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TwoDArrayToListView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TwoDArrayToListView(ref varArray, ref lv, ref varSelectItems);
        }
        
        /// <summary>
        /// strTable is by reference and receives text from the control. From lngTableAlign onward
        /// the option list matches TwoDArrayToHTMLFile.
        /// </summary>
        public virtual short TwoDArrayToHTMLTable(ref object varArray, ref string strTable, [Optional] ref Word_OCX.TableAlignType lngTableAlign, [Optional] ref string strBackground, [Optional] ref string strBackgroundColor, [Optional] ref short intBorder, [Optional] ref string strBorderColor, [Optional] ref short intCellSpacing, [Optional] ref short intCellPadding, [Optional] ref short intWidthPct, [Optional] ref Word_OCX.TableAlignType lngTableCellAlign, [Optional] ref bool blnWrapCellData, [Optional] ref bool blnBoldFirstRow, [Optional] ref bool blnBoldFirstColumn)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TwoDArrayToHTMLTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TwoDArrayToHTMLTable(ref varArray, ref strTable, ref lngTableAlign, ref strBackground, ref strBackgroundColor, ref intBorder, ref strBorderColor, ref intCellSpacing, ref intCellPadding, ref intWidthPct, ref lngTableCellAlign, ref blnWrapCellData, ref blnBoldFirstRow, ref blnBoldFirstColumn);
        }
        
        /// <summary>
        /// cl is typed as VBA.Collection rather than object. Because it is a ref parameter, the
        /// caller must hold a variable of exactly that type.
        /// </summary>
        public virtual short TwoDArrayToCollection(ref object varArray, ref VBA.Collection cl)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TwoDArrayToCollection", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TwoDArrayToCollection(ref varArray, ref cl);
        }
        
        /// <summary>
        /// varArray and dt are both untyped objects passed by reference. Nothing about them is
        /// validated before the call.
        /// </summary>
        public virtual short TwoDArrayToDictionary(ref object varArray, ref object dt)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TwoDArrayToDictionary", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TwoDArrayToDictionary(ref varArray, ref dt);
        }
        
        /// <summary>
        /// Same options as TwoDArrayToHTMLTable without the trailing blnBoldFirstColumn, so there
        /// are thirteen parameters in all, forwarded in order.
        /// </summary>
        public virtual short OneDArrayToHTMLTable(ref object varArray, ref string strTable, [Optional] ref Word_OCX.TableAlignType lngTableAlign, [Optional] ref string strBackground, [Optional] ref string strBackgroundColor, [Optional] ref short intBorder, [Optional] ref string strBorderColor, [Optional] ref short intCellSpacing, [Optional] ref short intCellPadding, [Optional] ref short intWidthPct, [Optional] ref Word_OCX.TableAlignType lngTableCellAlign, [Optional] ref bool blnWrapCellData, [Optional] ref bool blnBoldFirstRow)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OneDArrayToHTMLTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.OneDArrayToHTMLTable(ref varArray, ref strTable, ref lngTableAlign, ref strBackground, ref strBackgroundColor, ref intBorder, ref strBorderColor, ref intCellSpacing, ref intCellPadding, ref intWidthPct, ref lngTableCellAlign, ref blnWrapCellData, ref blnBoldFirstRow);
        }
        
        /// <summary>
        /// Same list as TwoDArrayToHTMLFile minus the trailing blnBoldFirstColumn, so seventeen
        /// parameters are forwarded in order.
        /// </summary>
        public virtual short OneDArrayToHTMLFile(ref object varArray, ref string strHTMLFile, [Optional] ref string strPageHeading, [Optional] ref string strPageTitle, [Optional] ref string strPageBackground, [Optional] ref string strPageBackgroundColor, [Optional] ref Word_OCX.TableAlignType lngTableAlign, [Optional] ref string strBackground, [Optional] ref string strBackgroundColor, [Optional] ref short intBorder, [Optional] ref string strBorderColor, [Optional] ref short intCellSpacing, [Optional] ref short intCellPadding, [Optional] ref short intWidthPct, [Optional] ref Word_OCX.TableAlignType lngTableCellAlign, [Optional] ref bool blnWrapCellData, [Optional] ref bool blnBoldFirstRow)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OneDArrayToHTMLFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.OneDArrayToHTMLFile(ref varArray, ref strHTMLFile, ref strPageHeading, ref strPageTitle, ref strPageBackground, ref strPageBackgroundColor, ref lngTableAlign, ref strBackground, ref strBackgroundColor, ref intBorder, ref strBorderColor, ref intCellSpacing, ref intCellPadding, ref intWidthPct, ref lngTableCellAlign, ref blnWrapCellData, ref blnBoldFirstRow);
        }
        
        /// <summary>
        /// Shares its eighteen-parameter shape with TwoDArrayToWordTable. Only the COM target
        /// differs.
        /// </summary>
        public virtual short OneDArrayToWordTable(ref object varArray, [Optional] ref Word_OCX.TableType lngTableType, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref short intColumnWidth, [Optional] ref bool blnBorders, [Optional] ref bool blnShading, [Optional] ref bool blnFont, [Optional] ref bool blnColor, [Optional] ref bool blnHeadingRows, [Optional] ref bool blnLastRow, [Optional] ref bool blnFirstColumn, [Optional] ref bool blnLastColumn, [Optional] ref bool blnAutoFit, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OneDArrayToWordTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.OneDArrayToWordTable(ref varArray, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// varArray is followed by the common formatting run. lngColor uses Word_OCX.ColorType and
        /// lngAnimation uses Word_OCX.AnimationType, so those two are type-checked, but the many
        /// bool flags are not protected against misordering.
        /// </summary>
        public virtual short OneDArrayToWord(ref object varArray, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OneDArrayToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.OneDArrayToWord(ref varArray, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// Takes strTextFile in place of strText but otherwise matches TextToWord parameter for
        /// parameter.
        /// </summary>
        public virtual short TextFileToWord(ref string strTextFile, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TextFileToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TextFileToWord(ref strTextFile, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// blnSelectedOnly and blnIncludeHeadings come before the table options. Both are bools, so
        /// their relative order must match the interface.
        /// </summary>
        public virtual short ListViewToWordTable(ref object lv, [Optional] ref bool blnSelectedOnly, [Optional] ref bool blnIncludeHeadings, [Optional] ref Word_OCX.TableType lngTableType, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref short intColumnWidth, [Optional] ref bool blnBorders, [Optional] ref bool blnShading, [Optional] ref bool blnFont, [Optional] ref bool blnColor, [Optional] ref bool blnHeadingRows, [Optional] ref bool blnLastRow, [Optional] ref bool blnFirstColumn, [Optional] ref bool blnLastColumn, [Optional] ref bool blnAutoFit, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ListViewToWordTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ListViewToWordTable(ref lv, ref blnSelectedOnly, ref blnIncludeHeadings, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// lv, varArray and the two optional flags are all passed by reference and forwarded
        /// unchanged.
        /// </summary>
        public virtual short ListViewToArray(ref object lv, ref object varArray, [Optional] ref bool blnSelectedOnly, [Optional] ref bool blnIncludeHeadings)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ListViewToArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ListViewToArray(ref lv, ref varArray, ref blnSelectedOnly, ref blnIncludeHeadings);
        }
        
        /// <summary>
        /// Follows FileListBoxToOneDArray: lb, varArray and the optional blnSelectedOnly, all by
        /// reference.
        /// </summary>
        public virtual short ListBoxToOneDArray(ref object lb, ref object varArray, [Optional] ref bool blnSelectedOnly)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ListBoxToOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ListBoxToOneDArray(ref lb, ref varArray, ref blnSelectedOnly);
        }
        
        /// <summary>
        /// Here strEndOfDataChar comes before blnSelectedOnly, the reverse of FileListBoxToWord.
        /// The call keeps this order so each value reaches the matching COM argument.
        /// </summary>
        public virtual short ListBoxToWord(ref object lb, ref string strDelimiter, [Optional] ref string strEndOfDataChar, [Optional] ref bool blnSelectedOnly, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ListBoxToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ListBoxToWord(ref lb, ref strDelimiter, ref strEndOfDataChar, ref blnSelectedOnly, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// tb is untyped and handed over unchecked. The formatting run matches TextToWord.
        /// </summary>
        public virtual short RichTextBoxToWord(ref object tb, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RichTextBoxToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RichTextBoxToWord(ref tb, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// tb and varArray are both required and passed by reference.
        /// </summary>
        public virtual short RichTextBoxToOneDArray(ref object tb, ref object varArray)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RichTextBoxToOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RichTextBoxToOneDArray(ref tb, ref varArray);
        }
        
        /// <summary>
        /// All three strings are optional and by reference. strPassword and strWritePassword are
        /// forwarded as received and are not kept by this class.
        /// </summary>
        public virtual short SaveDocument([Optional] ref string strDocument, [Optional] ref string strPassword, [Optional] ref string strWritePassword)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SaveDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SaveDocument(ref strDocument, ref strPassword, ref strWritePassword);
        }
        
        /// <summary>
        /// Same shape as RichTextBoxToWord. tb is passed on without any check of its type.
        /// </summary>
        public virtual short MaskedTextBoxToWord(ref object tb, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("MaskedTextBoxToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.MaskedTextBoxToWord(ref tb, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// Same shape as MaskedTextBoxToWord; only the COM method name differs.
        /// </summary>
        public virtual short TextBoxToWord(ref object tb, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TextBoxToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TextBoxToWord(ref tb, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// Same pair of by-reference objects as RichTextBoxToOneDArray.
        /// </summary>
        public virtual short TextBoxToOneDArray(ref object tb, ref object varArray)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TextBoxToOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TextBoxToOneDArray(ref tb, ref varArray);
        }
        
        /// <summary>
        /// strTextFile and varArray are both required and by reference. The path is not checked on
        /// the .NET side.
        /// </summary>
        public virtual short TextFileToOneDArray(ref string strTextFile, ref object varArray)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TextFileToOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TextFileToOneDArray(ref strTextFile, ref varArray);
        }
        
        /// <summary>
        /// strDelimiter goes by value between the by-reference path and array and the optional
        /// blnRemoveQuotes, so only the by-reference values can come back changed.
        /// </summary>
        public virtual short TextFileToArray(ref string strTextFile, ref object varArray, [Optional] string strDelimiter, [Optional] ref bool blnRemoveQuotes)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TextFileToArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TextFileToArray(ref strTextFile, ref varArray, strDelimiter, ref blnRemoveQuotes);
        }
        
        /// <summary>
        /// lbl is untyped. Otherwise the parameter order matches TextBoxToWord.
        /// </summary>
        public virtual short LabelToWord(ref object lbl, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LabelToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.LabelToWord(ref lbl, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// Uses the same order as ListBoxToWord, with strEndOfDataChar ahead of blnSelectedOnly.
        /// </summary>
        public virtual short ComboBoxToWord(ref object cb, ref string strDelimiter, [Optional] ref string strEndOfDataChar, [Optional] ref bool blnSelectedOnly, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ComboBoxToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ComboBoxToWord(ref cb, ref strDelimiter, ref strEndOfDataChar, ref blnSelectedOnly, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// cl is typed as VBA.Collection and varArray is an untyped object. Both go by reference.
        /// </summary>
        public virtual short CollectionToOneDArray(ref VBA.Collection cl, ref object varArray)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CollectionToOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollectionToOneDArray(ref cl, ref varArray);
        }
        
        /// <summary>
        /// Like DriveListBoxToWord, but the first parameter is a VBA.Collection rather than an
        /// untyped object.
        /// </summary>
        public virtual short CollectionToWord(ref VBA.Collection cl, ref string strDelimiter, [Optional] ref string strEndOfDataChar, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CollectionToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CollectionToWord(ref cl, ref strDelimiter, ref strEndOfDataChar, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// blnSave is required and passed by reference. The short result is returned without
        /// interpretation.
        /// </summary>
        public virtual short CloseDocument(ref bool blnSave)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CloseDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CloseDocument(ref blnSave);
        }
        
        /// <summary>
        /// Returns nothing, unlike most wrappers, so no status code reaches the caller. A failure
        /// can only surface as an exception from the COM call.
        /// </summary>
        public virtual void CloseWord(ref bool blnSave)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CloseWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CloseWord(ref blnSave);
        }
        
        /// <summary>
        /// Seven by-reference parameters. strUsername and strUserPassword are optional and passed
        /// on as received, and inet is an untyped object.
        /// </summary>
        public virtual short UploadFile(ref object inet, ref string strRemoteHost, ref string strRemoteDirectory, ref string strLocalFile, ref string strRemoteFile, [Optional] ref string strUsername, [Optional] ref string strUserPassword)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("UploadFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.UploadFile(ref inet, ref strRemoteHost, ref strRemoteDirectory, ref strLocalFile, ref strRemoteFile, ref strUsername, ref strUserPassword);
        }
        
        /// <summary>
        /// Returns a string rather than a short status code. The value is passed back without
        /// parsing.
        /// </summary>
        public virtual string IsWordAvailable()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("IsWordAvailable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.IsWordAvailable();
        }
        
        /// <summary>
        /// Has the same parameter list as UploadFile and is forwarded identically.
        /// </summary>
        public virtual short DownloadFile(ref object inet, ref string strRemoteHost, ref string strRemoteDirectory, ref string strLocalFile, ref string strRemoteFile, [Optional] ref string strUsername, [Optional] ref string strUserPassword)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DownloadFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DownloadFile(ref inet, ref strRemoteHost, ref strRemoteDirectory, ref strLocalFile, ref strRemoteFile, ref strUsername, ref strUserPassword);
        }
        
        /// <summary>
        /// Returns an int count directly instead of a short status code.
        /// </summary>
        public virtual int DocumentCount()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DocumentCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DocumentCount();
        }
        
        /// <summary>
        /// strXMLFile, tv and the optional blnExpandAll all go by reference.
        /// </summary>
        public virtual short XMLFileToTreeView(ref string strXMLFile, ref object tv, [Optional] ref bool blnExpandAll)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("XMLFileToTreeView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.XMLFileToTreeView(ref strXMLFile, ref tv, ref blnExpandAll);
        }
        
        /// <summary>
        /// Takes no parameters; only the null guard runs before the call.
        /// </summary>
        public virtual short UnhideWord()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("UnhideWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.UnhideWord();
        }
        
        /// <summary>
        /// Has the same shape as UnhideWord.
        /// </summary>
        public virtual short HideWord()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("HideWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.HideWord();
        }
        
        /// <summary>
        /// All thirteen parameters are optional. The six floats from sngTopMargin to sngPageHeight
        /// and sngPageWidth follow a fixed order that the call preserves, and since they share the
        /// type float, a misordering would compile.
        /// </summary>
        public virtual short OpenDocument([Optional] ref string strDocument, [Optional] ref bool blnSwitchToWord, [Optional] ref string strPassword, [Optional] ref string strWriteResPassword, [Optional] ref string strFormCaption, [Optional] ref bool blnHideWord, [Optional] ref Word_OCX.PageOrientationType lngPageOrientation, [Optional] ref float sngTopMargin, [Optional] ref float sngLeftMargin, [Optional] ref float sngRightMargin, [Optional] ref float sngBottomMargin, [Optional] ref float sngPageHeight, [Optional] ref float sngPageWidth)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OpenDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.OpenDocument(ref strDocument, ref blnSwitchToWord, ref strPassword, ref strWriteResPassword, ref strFormCaption, ref blnHideWord, ref lngPageOrientation, ref sngTopMargin, ref sngLeftMargin, ref sngRightMargin, ref sngBottomMargin, ref sngPageHeight, ref sngPageWidth);
        }
        
        /// <summary>
        /// varDocument is an object, so it can carry whatever kind of value the control accepts.
        /// All three parameters are optional and by reference.
        /// </summary>
        public virtual short PrintDocument([Optional] ref object varDocument, [Optional] ref bool blnSwitchToWord, [Optional] ref string strFormCaption)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.PrintDocument(ref varDocument, ref blnSwitchToWord, ref strFormCaption);
        }
        
        /// <summary>
        /// Has the same parameter list as PrintDocument and is forwarded the same way.
        /// </summary>
        public virtual short PrintPreviewDocument([Optional] ref object varDocument, [Optional] ref bool blnSwitchToWord, [Optional] ref string strFormCaption)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintPreviewDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.PrintPreviewDocument(ref varDocument, ref blnSwitchToWord, ref strFormCaption);
        }
        
        /// <summary>
        /// Has no required parameter and starts directly with the formatting run used by
        /// TextToWord.
        /// </summary>
        public virtual short ClipboardTextToWord([Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClipboardTextToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ClipboardTextToWord(ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// dg and the optional blnIncludeHeadings come before the usual table options. All are by
        /// reference.
        /// </summary>
        public virtual short DataGridToWordTable(ref object dg, [Optional] ref bool blnIncludeHeadings, [Optional] ref Word_OCX.TableType lngTableType, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref short intColumnWidth, [Optional] ref bool blnBorders, [Optional] ref bool blnShading, [Optional] ref bool blnFont, [Optional] ref bool blnColor, [Optional] ref bool blnHeadingRows, [Optional] ref bool blnLastRow, [Optional] ref bool blnFirstColumn, [Optional] ref bool blnLastColumn, [Optional] ref bool blnAutoFit, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DataGridToWordTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DataGridToWordTable(ref dg, ref blnIncludeHeadings, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// dg, varArray and the optional blnIncludeHeadings are forwarded by reference.
        /// </summary>
        public virtual short DataGridToArray(ref object dg, ref object varArray, [Optional] ref bool blnIncludeHeadings)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DataGridToArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DataGridToArray(ref dg, ref varArray, ref blnIncludeHeadings);
        }
        
        /// <summary>
        /// strDelimiter goes by value among seven by-reference parameters. strDSN, strSQL and
        /// strTextFile are required, and strUserID and strPassword are passed on as received.
        /// </summary>
        public virtual short DatabaseTableToTextFile(ref string strDSN, ref string strSQL, ref string strTextFile, [Optional] ref string strUserID, [Optional] ref string strPassword, [Optional] ref bool blnIncludeHeadings, [Optional] string strDelimiter, [Optional] ref bool blnQuotes)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DatabaseTableToTextFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DatabaseTableToTextFile(ref strDSN, ref strSQL, ref strTextFile, ref strUserID, ref strPassword, ref blnIncludeHeadings, strDelimiter, ref blnQuotes);
        }
        
        /// <summary>
        /// Same as DataGridToWordTable, with objRecd in place of dg.
        /// </summary>
        public virtual short RecordsetToWordTable(ref object objRecd, [Optional] ref bool blnIncludeHeadings, [Optional] ref Word_OCX.TableType lngTableType, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref short intColumnWidth, [Optional] ref bool blnBorders, [Optional] ref bool blnShading, [Optional] ref bool blnFont, [Optional] ref bool blnColor, [Optional] ref bool blnHeadingRows, [Optional] ref bool blnLastRow, [Optional] ref bool blnFirstColumn, [Optional] ref bool blnLastColumn, [Optional] ref bool blnAutoFit, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RecordsetToWordTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RecordsetToWordTable(ref objRecd, ref blnIncludeHeadings, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// Same as DataGridToArray, with objRecd in place of dg.
        /// </summary>
        public virtual short RecordsetToArray(ref object objRecd, ref object varArray, [Optional] ref bool blnIncludeHeadings)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RecordsetToArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RecordsetToArray(ref objRecd, ref varArray, ref blnIncludeHeadings);
        }
        
        /// <summary>
        /// strDelimiter goes by value. blnIncludeHeadings and blnQuotes are optional and by
        /// reference.
        /// </summary>
        public virtual short RecordsetToTextFile(ref object objRecd, ref string strTextFile, [Optional] ref bool blnIncludeHeadings, [Optional] string strDelimiter, [Optional] ref bool blnQuotes)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RecordsetToTextFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.RecordsetToTextFile(ref objRecd, ref strTextFile, ref blnIncludeHeadings, strDelimiter, ref blnQuotes);
        }
        
        /// <summary>
        /// strDSN and strSQL are required, followed by the optional credentials, the heading flag
        /// and the table options, making twenty-two parameters in all.
        /// </summary>
        public virtual short DatabaseTableToWordTable(ref string strDSN, ref string strSQL, [Optional] ref string strUserID, [Optional] ref string strPassword, [Optional] ref bool blnIncludeHeadings, [Optional] ref Word_OCX.TableType lngTableType, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref short intColumnWidth, [Optional] ref bool blnBorders, [Optional] ref bool blnShading, [Optional] ref bool blnFont, [Optional] ref bool blnColor, [Optional] ref bool blnHeadingRows, [Optional] ref bool blnLastRow, [Optional] ref bool blnFirstColumn, [Optional] ref bool blnLastColumn, [Optional] ref bool blnAutoFit, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DatabaseTableToWordTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DatabaseTableToWordTable(ref strDSN, ref strSQL, ref strUserID, ref strPassword, ref blnIncludeHeadings, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// strText is followed by the same table option list as TwoDArrayToWordTable.
        /// </summary>
        public virtual short TextToWordTable(ref string strText, [Optional] ref Word_OCX.TableType lngTableType, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref short intColumnWidth, [Optional] ref bool blnBorders, [Optional] ref bool blnShading, [Optional] ref bool blnFont, [Optional] ref bool blnColor, [Optional] ref bool blnHeadingRows, [Optional] ref bool blnLastRow, [Optional] ref bool blnFirstColumn, [Optional] ref bool blnLastColumn, [Optional] ref bool blnAutoFit, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TextToWordTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TextToWordTable(ref strText, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// strDSN, strSQL and varArray are required. The credentials and the heading flag are
        /// optional.
        /// </summary>
        public virtual short DatabaseTableToArray(ref string strDSN, ref string strSQL, ref object varArray, [Optional] ref string strUserID, [Optional] ref string strPassword, [Optional] ref bool blnIncludeHeadings)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DatabaseTableToArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DatabaseTableToArray(ref strDSN, ref strSQL, ref varArray, ref strUserID, ref strPassword, ref blnIncludeHeadings);
        }
        
        /// <summary>
        /// strTextFile and strPDFFile are required. The five strings from strAuthor to strTitle sit
        /// side by side with the same type, so their order must match the interface.
        /// </summary>
        public virtual short CreatePDFFromFile(ref string strTextFile, ref string strPDFFile, [Optional] ref string strFontName, [Optional] ref short intFontSize, [Optional] ref short intRotation, [Optional] ref float sngWidth, [Optional] ref float sngHeight, [Optional] ref string strAuthor, [Optional] ref string strCreator, [Optional] ref string strKeywords, [Optional] ref string strSubject, [Optional] ref string strTitle)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CreatePDFFromFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePDFFromFile(ref strTextFile, ref strPDFFile, ref strFontName, ref intFontSize, ref intRotation, ref sngWidth, ref sngHeight, ref strAuthor, ref strCreator, ref strKeywords, ref strSubject, ref strTitle);
        }
        
        /// <summary>
        /// Takes the same optional settings as CreatePDFFromFile, with blnUseLineBreaks in place of
        /// the text-file path.
        /// </summary>
        public virtual short CreatePDF(ref string strPDFFile, [Optional] ref bool blnUseLineBreaks, [Optional] ref string strFontName, [Optional] ref short intFontSize, [Optional] ref short intRotation, [Optional] ref float sngWidth, [Optional] ref float sngHeight, [Optional] ref string strAuthor, [Optional] ref string strCreator, [Optional] ref string strKeywords, [Optional] ref string strSubject, [Optional] ref string strTitle)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CreatePDF", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePDF(ref strPDFFile, ref blnUseLineBreaks, ref strFontName, ref intFontSize, ref intRotation, ref sngWidth, ref sngHeight, ref strAuthor, ref strCreator, ref strKeywords, ref strSubject, ref strTitle);
        }
        
        /// <summary>
        /// strDistiller is optional and by reference, and strPDFFile is required.
        /// </summary>
        public virtual short CreatePDFUsingDistiller(ref string strPDFFile, [Optional] ref string strDistiller)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CreatePDFUsingDistiller", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePDFUsingDistiller(ref strPDFFile, ref strDistiller);
        }
        
        /// <summary>
        /// Takes a single by-reference path string that is forwarded unchecked.
        /// </summary>
        public virtual short CreateHTML(ref string strHTMLFile)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CreateHTML", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateHTML(ref strHTMLFile);
        }
        
        /// <summary>
        /// lngCompute is a Word_OCX.ComputeType passed by reference. dblNumber is also by
        /// reference, so a value the control writes there reaches the caller alongside the short
        /// status.
        /// </summary>
        public virtual short ComputeTwoDArray(ref object varArray, ref Word_OCX.ComputeType lngCompute, ref double dblNumber)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ComputeTwoDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ComputeTwoDArray(ref varArray, ref lngCompute, ref dblNumber);
        }
        
        /// <summary>
        /// Same parameter shape as ComputeTwoDArray; only the COM target differs.
        /// </summary>
        public virtual short ComputeThreeDArray(ref object varArray, ref Word_OCX.ComputeType lngCompute, ref double dblNumber)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ComputeThreeDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ComputeThreeDArray(ref varArray, ref lngCompute, ref dblNumber);
        }
        
        /// <summary>
        /// Same parameter shape as ComputeTwoDArray; only the COM target differs.
        /// </summary>
        public virtual short ComputeOneDArray(ref object varArray, ref Word_OCX.ComputeType lngCompute, ref double dblNumber)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ComputeOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ComputeOneDArray(ref varArray, ref lngCompute, ref dblNumber);
        }
        
        /// <summary>
        /// cb and varArray are both required and passed by reference.
        /// </summary>
        public virtual short ComboBoxToOneDArray(ref object cb, ref object varArray)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ComboBoxToOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ComboBoxToOneDArray(ref cb, ref varArray);
        }
        
        /// <summary>
        /// Takes no parameters; the short status is returned untouched.
        /// </summary>
        public virtual short CheckGrammar()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CheckGrammar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CheckGrammar();
        }
        
        /// <summary>
        /// Has the same shape as CheckGrammar.
        /// </summary>
        public virtual short CheckSpelling()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CheckSpelling", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CheckSpelling();
        }
        
        /// <summary>
        /// varTemplate is an optional object passed by reference.
        /// </summary>
        public virtual short AddDocument([Optional] ref object varTemplate)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AddDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.AddDocument(ref varTemplate);
        }
        
        /// <summary>
        /// Returns a string that is passed back without any check.
        /// </summary>
        public virtual string ActiveDocumentPath()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ActiveDocumentPath", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ActiveDocumentPath();
        }
        
        /// <summary>
        /// Returns a string that is passed back without any check, like ActiveDocumentPath.
        /// </summary>
        public virtual string ActiveDocumentName()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ActiveDocumentName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ActiveDocumentName();
        }
        
        /// <summary>
        /// Both parameters are optional and by reference, and varDocument is untyped.
        /// </summary>
        public virtual short ActivateDocument([Optional] ref object varDocument, [Optional] ref bool blnSwitchToWord)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ActivateDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ActivateDocument(ref varDocument, ref blnSwitchToWord);
        }
        
        /// <summary>
        /// Takes the same connection arguments as DatabaseTableToArray, followed by blnNoChanges
        /// and strCustomDictionary.
        /// </summary>
        public virtual short SpellCheckDatabaseTable(ref string strDSN, ref string strSQL, [Optional] ref string strUserID, [Optional] ref string strPassword, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckDatabaseTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckDatabaseTable(ref strDSN, ref strSQL, ref strUserID, ref strPassword, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// lngStartCol goes by reference but lngEndCol goes by value, so only the start column can
        /// come back changed.
        /// </summary>
        public virtual short SpellCheckRecordset(ref object objRecd, [Optional] ref int lngStartCol, [Optional] int lngEndCol, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckRecordset", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckRecordset(ref objRecd, ref lngStartCol, lngEndCol, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// tv and varArray are required, and blnSuppressRows is optional. All go by reference.
        /// </summary>
        public virtual short TreeViewToTwoDArray(ref object tv, ref object varArray, [Optional] ref bool blnSuppressRows)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TreeViewToTwoDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TreeViewToTwoDArray(ref tv, ref varArray, ref blnSuppressRows);
        }
        
        /// <summary>
        /// Uses the coordinate pattern of HFlexGridToWordTable: start row and column by reference,
        /// end row and column by value.
        /// </summary>
        public virtual short SpellCheckHFlexGrid(ref object fg, [Optional] ref int lngStartRow, [Optional] ref int lngStartCol, [Optional] int lngEndRow, [Optional] int lngEndCol, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckHFlexGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckHFlexGrid(ref fg, ref lngStartRow, ref lngStartCol, lngEndRow, lngEndCol, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// Same parameters as SpellCheckHFlexGrid; the call goes to SpellCheckFlexGrid.
        /// </summary>
        public virtual short SpellCheckFlexGrid(ref object fg, [Optional] ref int lngStartRow, [Optional] ref int lngStartCol, [Optional] int lngEndRow, [Optional] int lngEndCol, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckFlexGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckFlexGrid(ref fg, ref lngStartRow, ref lngStartCol, lngEndRow, lngEndCol, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// varArray is required, and blnNoChanges and strCustomDictionary are optional. All go by
        /// reference.
        /// </summary>
        public virtual short SpellCheckThreeDArray(ref object varArray, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckThreeDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckThreeDArray(ref varArray, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// Same shape as SpellCheckThreeDArray.
        /// </summary>
        public virtual short SpellCheckTwoDArray(ref object varArray, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckTwoDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckTwoDArray(ref varArray, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// Same shape as SpellCheckThreeDArray.
        /// </summary>
        public virtual short SpellCheckOneDArray(ref object varArray, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckOneDArray(ref varArray, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// cb is untyped and unchecked, followed by the two optional spell-check settings.
        /// </summary>
        public virtual short SpellCheckComboBox(ref object cb, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckComboBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckComboBox(ref cb, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// dt is untyped, followed by the two optional spell-check settings.
        /// </summary>
        public virtual short SpellCheckDictionary(ref object dt, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckDictionary", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckDictionary(ref dt, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// cl must be a VBA.Collection variable, because a ref parameter requires an exact type
        /// match.
        /// </summary>
        public virtual short SpellCheckCollection(ref VBA.Collection cl, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckCollection", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckCollection(ref cl, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// The selection and heading flags come before the two spell-check settings. All four are
        /// optional.
        /// </summary>
        public virtual short SpellCheckListView(ref object lv, [Optional] ref bool blnSelectedOnly, [Optional] ref bool blnIncludeHeadings, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckListView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckListView(ref lv, ref blnSelectedOnly, ref blnIncludeHeadings, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// The four range ints are required and passed by value, unlike in ExcelToOneDArray where
        /// they go by reference. varArray follows them and receives the result.
        /// </summary>
        public virtual short ExcelToTwoDArray(ref string strWorkbook, ref object varWorksheet, int lngStartRow, int lngStartCol, int lngEndRow, int lngEndCol, ref object varArray, [Optional] ref bool blnCellValue, [Optional] ref string strPassword, [Optional] ref string strWriteResPassword)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ExcelToTwoDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ExcelToTwoDArray(ref strWorkbook, ref varWorksheet, lngStartRow, lngStartCol, lngEndRow, lngEndCol, ref varArray, ref blnCellValue, ref strPassword, ref strWriteResPassword);
        }
        
        /// <summary>
        /// All four range ints go by reference here, so the control can write adjusted bounds back
        /// to the caller.
        /// </summary>
        public virtual short ExcelToOneDArray(ref string strWorkbook, ref object varWorksheet, ref int lngStartRow, ref int lngStartCol, ref int lngEndRow, ref int lngEndCol, ref object varArray, [Optional] ref bool blnCellValue, [Optional] ref string strPassword, [Optional] ref string strWriteResPassword)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ExcelToOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ExcelToOneDArray(ref strWorkbook, ref varWorksheet, ref lngStartRow, ref lngStartCol, ref lngEndRow, ref lngEndCol, ref varArray, ref blnCellValue, ref strPassword, ref strWriteResPassword);
        }
        
        /// <summary>
        /// strDelimiter goes by value. All other parameters go by reference and follow the
        /// TwoDArrayToWordTable option order after blnRemoveQuotes.
        /// </summary>
        public virtual short TextFileToWordTable(ref string strTextFile, [Optional] string strDelimiter, [Optional] ref bool blnRemoveQuotes, [Optional] ref Word_OCX.TableType lngTableType, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref short intColumnWidth, [Optional] ref bool blnBorders, [Optional] ref bool blnShading, [Optional] ref bool blnFont, [Optional] ref bool blnColor, [Optional] ref bool blnHeadingRows, [Optional] ref bool blnLastRow, [Optional] ref bool blnFirstColumn, [Optional] ref bool blnLastColumn, [Optional] ref bool blnAutoFit, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TextFileToWordTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.TextFileToWordTable(ref strTextFile, strDelimiter, ref blnRemoveQuotes, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// lngSortOrder is an optional Word_OCX.SortOrderType passed by value, so the control
        /// cannot change the caller's copy.
        /// </summary>
        public virtual short SortOneDArray(ref object varArray, [Optional] Word_OCX.SortOrderType lngSortOrder)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SortOneDArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SortOneDArray(ref varArray, lngSortOrder);
        }
        
        /// <summary>
        /// Takes no parameters; the short status is passed through.
        /// </summary>
        public virtual short SwitchToWord()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SwitchToWord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SwitchToWord();
        }
        
        /// <summary>
        /// Follows SpellCheckRecordset: lngStartCol goes by reference and lngEndCol by value.
        /// </summary>
        public virtual short SpellCheckDataGrid(ref object dg, [Optional] ref int lngStartCol, [Optional] int lngEndCol, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckDataGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckDataGrid(ref dg, ref lngStartCol, lngEndCol, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// blnSelectedOnly comes before the two spell-check settings. All three are optional.
        /// </summary>
        public virtual short SpellCheckListBox(ref object lb, [Optional] ref bool blnSelectedOnly, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckListBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckListBox(ref lb, ref blnSelectedOnly, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// strText is by reference, so text the control changes is seen by the caller.
        /// </summary>
        public virtual short SpellCheckText(ref string strText, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckText(ref strText, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// lbl is untyped and unchecked.
        /// </summary>
        public virtual short SpellCheckLabel(ref object lbl, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckLabel", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckLabel(ref lbl, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// Same shape as SpellCheckTextBox, with tb untyped.
        /// </summary>
        public virtual short SpellCheckRichTextBox(ref object tb, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckRichTextBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckRichTextBox(ref tb, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// Same shape as SpellCheckRichTextBox.
        /// </summary>
        public virtual short SpellCheckTextBox(ref object tb, [Optional] ref bool blnNoChanges, [Optional] ref string strCustomDictionary)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SpellCheckTextBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SpellCheckTextBox(ref tb, ref blnNoChanges, ref strCustomDictionary);
        }
        
        /// <summary>
        /// Returns nothing, so a failure shows only as an exception.
        /// </summary>
        public virtual void AboutBox()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }
        
        /// <summary>
        /// Returns a bool directly instead of a short status code.
        /// </summary>
        public virtual bool IsWordUp()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("IsWordUp", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.IsWordUp();
        }
        
        /// <summary>
        /// The float is passed by reference, and no range or unit check happens on this side.
        /// </summary>
        public virtual short SetPageBottomMargin(ref float sngBottomMargin)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPageBottomMargin", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetPageBottomMargin(ref sngBottomMargin);
        }
        
        /// <summary>
        /// Same shape as SetPageBottomMargin.
        /// </summary>
        public virtual short SetPageTopMargin(ref float sngTopMargin)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPageTopMargin", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetPageTopMargin(ref sngTopMargin);
        }
        
        /// <summary>
        /// Same shape as SetPageBottomMargin.
        /// </summary>
        public virtual short SetPageRightMargin(ref float sngRightMargin)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPageRightMargin", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetPageRightMargin(ref sngRightMargin);
        }
        
        /// <summary>
        /// Same shape as SetPageBottomMargin.
        /// </summary>
        public virtual short SetPageHeight(ref float sngPageHeight)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPageHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetPageHeight(ref sngPageHeight);
        }
        
        /// <summary>
        /// Same shape as SetPageBottomMargin.
        /// </summary>
        public virtual short SetPageWidth(ref float sngPageWidth)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPageWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetPageWidth(ref sngPageWidth);
        }
        
        /// <summary>
        /// lngPageNumberAlign is required, and blnFirstPage is optional. Both go by reference.
        /// </summary>
        public virtual short SetPageNumberInHeader(ref Word_OCX.PageNumberAlignType lngPageNumberAlign, [Optional] ref bool blnFirstPage)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPageNumberInHeader", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetPageNumberInHeader(ref lngPageNumberAlign, ref blnFirstPage);
        }
        
        /// <summary>
        /// Same parameters as SetPageNumberInHeader.
        /// </summary>
        public virtual short SetPageNumberInFooter(ref Word_OCX.PageNumberAlignType lngPageNumberAlign, [Optional] ref bool blnFirstPage)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPageNumberInFooter", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetPageNumberInFooter(ref lngPageNumberAlign, ref blnFirstPage);
        }
        
        /// <summary>
        /// Same shape as the other margin setters.
        /// </summary>
        public virtual short SetPageLeftMargin(ref float sngLeftMargin)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPageLeftMargin", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetPageLeftMargin(ref sngLeftMargin);
        }
        
        /// <summary>
        /// Takes a single Word_OCX.PageOrientationType by reference.
        /// </summary>
        public virtual short SetPageOrientation(ref Word_OCX.PageOrientationType lngPageOrientation)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPageOrientation", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SetPageOrientation(ref lngPageOrientation);
        }
        
        /// <summary>
        /// lngPages is a by-reference int, so the page count comes back through it while the short
        /// return carries the status.
        /// </summary>
        public virtual short NumberOfPages(ref int lngPages, [Optional] ref string strDocument)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("NumberOfPages", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.NumberOfPages(ref lngPages, ref strDocument);
        }
        
        /// <summary>
        /// Both strings are required and by reference.
        /// </summary>
        public virtual short CreateLabelsFromDatabase3(ref string strDatabase, ref string strSQL)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CreateLabelsFromDatabase3", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateLabelsFromDatabase3(ref strDatabase, ref strSQL);
        }
        
        /// <summary>
        /// Same parameters as CreateLabelsFromDatabase3.
        /// </summary>
        public virtual short CreateLabelsFromDatabase2(ref string strDatabase, ref string strSQL)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CreateLabelsFromDatabase2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateLabelsFromDatabase2(ref strDatabase, ref strSQL);
        }
        
        /// <summary>
        /// Same parameters as CreateLabelsFromDatabase3.
        /// </summary>
        public virtual short CreateLabelsFromDatabase(ref string strDatabase, ref string strSQL)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CreateLabelsFromDatabase", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateLabelsFromDatabase(ref strDatabase, ref strSQL);
        }
        
        /// <summary>
        /// Takes a single required path by reference.
        /// </summary>
        public virtual short CreateLabelsFromTextFile(ref string strTextFile)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CreateLabelsFromTextFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateLabelsFromTextFile(ref strTextFile);
        }
        
        /// <summary>
        /// varArray is required. The five shorts from intLeft to intHeight and the two font sizes
        /// share a type, so their order must match the interface.
        /// </summary>
        public virtual short CreateChart(ref object varArray, [Optional] ref Word_OCX.ChartType lngChart, [Optional] ref string strTitle, [Optional] ref string strAxisTitle, [Optional] ref short intLeft, [Optional] ref short intTop, [Optional] ref short intWidth, [Optional] ref short intHeight, [Optional] ref short intChartFontSize, [Optional] ref short intChartTitleFontSize, [Optional] ref bool blnAutoScaleFont)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CreateChart", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateChart(ref varArray, ref lngChart, ref strTitle, ref strAxisTitle, ref intLeft, ref intTop, ref intWidth, ref intHeight, ref intChartFontSize, ref intChartTitleFontSize, ref blnAutoScaleFont);
        }
        
        /// <summary>
        /// intLines is a required short by reference. lngInsertionPoint is optional.
        /// </summary>
        public virtual short InsertBlankLines(ref short intLines, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("InsertBlankLines", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.InsertBlankLines(ref intLines, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// varArray is followed by the common formatting run.
        /// </summary>
        public virtual short InsertHyperlinks(ref object varArray, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("InsertHyperlinks", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.InsertHyperlinks(ref varArray, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// strText and strHTTP are both required strings, so swapping them would compile.
        /// </summary>
        public virtual short InsertHyperlink(ref string strText, ref string strHTTP, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref Word_OCX.ColorType lngColor, [Optional] ref bool blnItalic, [Optional] ref bool blnUnderline, [Optional] ref Word_OCX.AnimationType lngAnimation, [Optional] ref bool blnEmboss, [Optional] ref bool blnEngrave, [Optional] ref bool blnShadow, [Optional] ref bool blnStrikeThrough, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("InsertHyperlink", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.InsertHyperlink(ref strText, ref strHTTP, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref lngColor, ref blnItalic, ref blnUnderline, ref lngAnimation, ref blnEmboss, ref blnEngrave, ref blnShadow, ref blnStrikeThrough, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// blnSendAsAttachment is optional and by reference.
        /// </summary>
        public virtual short EmailDocument([Optional] ref bool blnSendAsAttachment)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("EmailDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.EmailDocument(ref blnSendAsAttachment);
        }
        
        /// <summary>
        /// objRecd goes by reference, so the control can place an object in it.
        /// </summary>
        public virtual short XMLFileToRecordset(ref string strXMLFile, ref object objRecd)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("XMLFileToRecordset", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.XMLFileToRecordset(ref strXMLFile, ref objRecd);
        }
        
        /// <summary>
        /// varArray is the output, and blnIncludeHeadings is optional.
        /// </summary>
        public virtual short XMLFileToArray(ref string strXMLFile, ref object varArray, [Optional] ref bool blnIncludeHeadings)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("XMLFileToArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.XMLFileToArray(ref strXMLFile, ref varArray, ref blnIncludeHeadings);
        }
        
        /// <summary>
        /// strXMLFile is followed by blnIncludeHeadings and the table options.
        /// </summary>
        public virtual short XMLFileToWordTable(ref string strXMLFile, [Optional] ref bool blnIncludeHeadings, [Optional] ref Word_OCX.TableType lngTableType, [Optional] ref bool blnBold, [Optional] ref string strFont, [Optional] ref short intSize, [Optional] ref short intSpaceAfter, [Optional] ref Word_OCX.ParagraphAlignType lngParagraphAlign, [Optional] ref short intColumnWidth, [Optional] ref bool blnBorders, [Optional] ref bool blnShading, [Optional] ref bool blnFont, [Optional] ref bool blnColor, [Optional] ref bool blnHeadingRows, [Optional] ref bool blnLastRow, [Optional] ref bool blnFirstColumn, [Optional] ref bool blnLastColumn, [Optional] ref bool blnAutoFit, [Optional] ref Word_OCX.InsertionPointType lngInsertionPoint)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("XMLFileToWordTable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.XMLFileToWordTable(ref strXMLFile, ref blnIncludeHeadings, ref lngTableType, ref blnBold, ref strFont, ref intSize, ref intSpaceAfter, ref lngParagraphAlign, ref intColumnWidth, ref blnBorders, ref blnShading, ref blnFont, ref blnColor, ref blnHeadingRows, ref blnLastRow, ref blnFirstColumn, ref blnLastColumn, ref blnAutoFit, ref lngInsertionPoint);
        }
        
        /// <summary>
        /// strDocument is required, and both password strings are optional. All are forwarded as
        /// received.
        /// </summary>
        public virtual short CreateDocument(ref string strDocument, [Optional] ref string strPassword, [Optional] ref string strWritePassword)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CreateDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateDocument(ref strDocument, ref strPassword, ref strWritePassword);
        }
        
        /// <summary>
        /// AxHost calls this to hook up events. It needs ocx to already hold the control's
        /// interface. If setting up the connection throws, the failure is swallowed, the events
        /// never fire, and the control still loads.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                // The multicaster gets a reference to this control, which gives it access to the
                // internal Raise methods below.
                eventMulticaster = new AxWordOCXEventMulticaster(this);
                // Connects through the __WordOCX interface. If this throws, cookie stays null.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(Word_OCX.__WordOCX));
            }
            catch(Exception)
            {
            }
        }
        
        /// <summary>
        /// AxHost calls this when tearing down event hookups. It undoes CreateSink's connection
        /// through the stored cookie.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // If CreateSink never succeeded, cookie is null. The resulting exception is caught
                // below, so teardown continues.
                this.cookie.Disconnect();
            }
            catch(Exception)
            {
            }
        }
        
        /// <summary>
        /// AxHost calls this once the ActiveX instance exists. It is the only place ocx gets a
        /// value, so every wrapper depends on it having succeeded.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // If the object does not implement Word_OCX._WordOCX, the cast throws and is
                // swallowed. ocx then stays null and every wrapper throws
                // InvalidActiveXStateException.
                ocx = ((Word_OCX._WordOCX)(this.GetOcx()));
            }
            catch(Exception)
            {
            }
        }
        
        /// <summary>
        /// The sender and event object are forwarded without change.
        /// </summary>
        internal void RaiseOnCurrentField(object sender, __WordOCX_CurrentFieldEvent e)
        {
            // The null check means the call does nothing when there are no subscribers.
            if (CurrentField != null) CurrentField(sender, e);
        }
        
        /// <summary>
        /// Same pass-through pattern as RaiseOnCurrentField.
        /// </summary>
        internal void RaiseOnCurrentColumn(object sender, __WordOCX_CurrentColumnEvent e)
        {
            if (CurrentColumn != null) CurrentColumn(sender, e);
        }
        
        /// <summary>
        /// Same pass-through pattern, for the designer's default event.
        /// </summary>
        internal void RaiseOnCurrentRow(object sender, __WordOCX_CurrentRowEvent e)
        {
            if (CurrentRow != null) CurrentRow(sender, e);
        }
    }
}
