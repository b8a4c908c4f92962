Option Strict Off
Option Explicit On 

Public Class ClsCrystalReports
	
	''' <summary>
	''' Stored as Object, so Get converts it back to String. An unset value returns Nothing.
	''' </summary>
	Private lSelectionFormula As Object

	Public Property SelectionFormula() As String
		Get
			SelectionFormula = lSelectionFormula
		End Get
		Set(ByVal Value As String)
			lSelectionFormula = Value
		End Set
	End Property
End Class
