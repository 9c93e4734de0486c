''' <summary>
''' Adds no members; detail rows reuse everything CuadreCaja defines.
''' </summary>
Public Class CuadreCajaDet : Inherits CuadreCaja
End Class
