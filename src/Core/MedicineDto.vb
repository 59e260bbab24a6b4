Namespace Cylaza.Mediware.CAS.Core
    ' One medicine's default dosage, route, UOM and strength, as the screen saves it.
    Public Class MedicineDto
        Public Property MedicineCode As String
        Public Property DefaultRouteCode As String
        Public Property DefaultUOMCode As String
        Public Property DefaultStrength As String
        Public Property UserCode As String
        Public Property DefaultDosage As Double
    End Class
End Namespace
