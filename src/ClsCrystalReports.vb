Option Strict Off
Option Explicit On 

Public Class ClsCrystalReports
	
	Private lSelectionFormula As String

	''' <summary>
	''' Stores and returns the formula string unchanged, without validation; it is Nothing until
	''' first assigned.
	''' </summary>
	Public Property SelectionFormula() As String
		Get
			SelectionFormula = lSelectionFormula
		End Get
		Set(ByVal Value As String)
			lSelectionFormula = Value
		End Set
	End Property
End Class
