' Partial form class whose insertEmptyLines calls WordOCX.TextToWord i times with empty text in
' Times New Roman at the given size, using the end-of-document insertion point. If i is below 1,
' nothing is written.
Partial Public Class WordController
	Inherits System.Windows.Forms.Form
	Implements PrintController

#Region " Public Methods "

	Private Sub insertEmptyLines(ByVal i As Integer, ByVal size As Integer)
		For j As Integer = 1 To i
			WordOCX.TextToWord("", False, "Times New Roman", size, 0, Word_OCX.ParagraphAlignType.wdoAlignParagraphLeft, Word_OCX.ColorType.wdoColorBlack, False, False, Word_OCX.AnimationType.wdoAnimationNone, False, False, False, False, Word_OCX.InsertionPointType.wdoEndofDoc)
		Next j
	End Sub

#End Region

End Class
