Option Strict Off
Option Explicit On
Module Globales
    ' La fórmula de selección del acuse de recibo: CrearSelectionFormula la llena y FormVisor la lee.
    Public ClsCrystal As New ClsCrystalReports
End Module
