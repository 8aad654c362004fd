' Stand-in for the Windows-only PDFLibNet library that PDFCapture imports; PDFCapture uses none of
' its types, so the namespace holds nothing.
Namespace Global.PDFLibNet
End Namespace
