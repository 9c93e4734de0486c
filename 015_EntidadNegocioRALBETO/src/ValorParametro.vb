''' <summary>
''' Holds an integer parameter value with its id and description. The Descripcion getter returns an
''' empty string while the field is Nothing, so readers never get Nothing from it; IdParametro and
''' Valor start at 0.
''' </summary>
Public Class ValorParametro
	Private _Descripcion As String
	Private _IdParametro As Integer
	Private _Valor As Integer

	Public Property IdParametro() As Integer
           Get
               Return _IdParametro
           End Get
           Set(ByVal value As Integer)
               _IdParametro = value
           End Set
       End Property

	Public Property Valor() As Integer
		Get
			Return _Valor
		End Get
		Set(ByVal value As Integer)
			_Valor = value
		End Set
	End Property

	Public Property Descripcion() As String
		Get
			Return IIf(_Descripcion Is Nothing, "", _Descripcion).ToString
		End Get
		Set(ByVal value As String)
			_Descripcion = value
		End Set
	End Property

End Class
