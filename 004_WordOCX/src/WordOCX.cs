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
        void CurrentField(ref string a);
        void CurrentColumn(ref int a);
        void CurrentRow(ref int a);
    }

    public interface __WordOCX_Event {
    }

    public delegate void __WordOCX_CurrentFieldEventHandler(ref string a);

    public delegate void __WordOCX_CurrentColumnEventHandler(ref int a);

    public delegate void __WordOCX_CurrentRowEventHandler(ref int a);
}
