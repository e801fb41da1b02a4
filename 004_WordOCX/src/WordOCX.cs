namespace Word_OCX {
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface: what a caller names to create the control.
    /// </summary>
    [CoClass(typeof(WordOCXClass))]
    public interface WordOCX : _WordOCX, __WordOCX_Event {
    }

    /// <summary>
    /// The control's source interface: the control calls these on the sink it was advised.
    /// </summary>
    public interface __WordOCX {
        void CurrentField(ref string strCurrentField);
        void CurrentColumn(ref int lngCurrentColumn);
        void CurrentRow(ref int lngCurrentRow);
    }

    public interface __WordOCX_Event {
    }

    public delegate void __WordOCX_CurrentFieldEventHandler(ref string strCurrentField);

    public delegate void __WordOCX_CurrentColumnEventHandler(ref int lngCurrentColumn);

    public delegate void __WordOCX_CurrentRowEventHandler(ref int lngCurrentRow);
}
