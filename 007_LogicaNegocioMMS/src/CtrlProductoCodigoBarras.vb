''' <summary>
''' Controller for product barcodes. The goods reception form keeps one in a field; no member of
''' it is called.
''' </summary>
Public Class CtrlProductoCodigoBarras

End Class
