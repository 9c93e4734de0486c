''' <summary>
''' Three comparison kinds numbered from 1: equal, contains and distinct.
''' </summary>
Public Enum EnumOperador
  Igual = 1
  Contiene = 2
  Distinto = 3
End Enum
