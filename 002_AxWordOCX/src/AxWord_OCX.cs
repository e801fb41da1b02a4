/*
 * Relays three events from the Word_OCX interface __WordOCX to an AxWordOCX parent. Each callback
 * wraps its by-reference argument in an event object, passes it to the parent's matching RaiseOn
 * method, and then copies the object's field back. A handler that changes the field therefore
 * changes the value the caller sees.
 */
using Word_OCX;

#pragma warning disable 1591

namespace AxWord_OCX 
{
    public class __WordOCX_CurrentFieldEvent {
        
        /// <summary>
        /// Public and writable so that handlers can replace the value before the multicaster reads
        /// it back.
        /// </summary>
        public string strCurrentField;
        
        public __WordOCX_CurrentFieldEvent(string strCurrentField) {
            this.strCurrentField = strCurrentField;
        }
    }
    
    public class __WordOCX_CurrentColumnEvent {
        
        public int lngCurrentColumn;

        public __WordOCX_CurrentColumnEvent(int lngCurrentColumn) {
            this.lngCurrentColumn = lngCurrentColumn;
        }
    }
    
    public class __WordOCX_CurrentRowEvent {
        
        public int lngCurrentRow;

        public __WordOCX_CurrentRowEvent(int lngCurrentRow) {
            this.lngCurrentRow = lngCurrentRow;
        }
    }
    
    public class AxWordOCXEventMulticaster : Word_OCX.__WordOCX {
        
        /// <summary>
        /// Receives every relayed event.
        /// </summary>
        private AxWordOCX parent;
        
        public AxWordOCXEventMulticaster(AxWordOCX parent) {
            this.parent = parent;
        }
        
        public virtual void CurrentField(ref string strCurrentField) {
            __WordOCX_CurrentFieldEvent e = new __WordOCX_CurrentFieldEvent(strCurrentField);
            parent.RaiseOnCurrentField(parent, e);
            // The write-back is what lets handlers alter the value. For example, if a handler sets
            // the field to another string, the caller's variable ends up holding that string.
            strCurrentField = e.strCurrentField;
        }
        
        public virtual void CurrentColumn(ref int lngCurrentColumn) {
            __WordOCX_CurrentColumnEvent e = new __WordOCX_CurrentColumnEvent(lngCurrentColumn);
            parent.RaiseOnCurrentColumn(parent, e);
            lngCurrentColumn = e.lngCurrentColumn;
        }
        
        public virtual void CurrentRow(ref int lngCurrentRow) {
            __WordOCX_CurrentRowEvent e = new __WordOCX_CurrentRowEvent(lngCurrentRow);
            parent.RaiseOnCurrentRow(parent, e);
            lngCurrentRow = e.lngCurrentRow;
        }
    }
    
    public delegate void __WordOCX_CurrentFieldEventHandler(object sender, __WordOCX_CurrentFieldEvent e);

    public delegate void __WordOCX_CurrentColumnEventHandler(object sender, __WordOCX_CurrentColumnEvent e);

    public delegate void __WordOCX_CurrentRowEventHandler(object sender, __WordOCX_CurrentRowEvent e);
}
#pragma warning restore 1591
