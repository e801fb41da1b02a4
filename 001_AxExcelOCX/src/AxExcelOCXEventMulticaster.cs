/*
 * Holds the AxExcelOCX given at construction, in a type deriving from Excel_OCX.__ExcelOCX.
 */
namespace AxExcel_OCX
{
	using System.Windows.Forms;

	public class AxExcelOCXEventMulticaster : Excel_OCX.__ExcelOCX
	{
	    private AxExcelOCX parent;
        public AxExcelOCXEventMulticaster(AxExcelOCX parent)
		{
			this.parent = parent;
        }
	}
}
