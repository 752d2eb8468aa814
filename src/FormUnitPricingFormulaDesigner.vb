''' <summary>
''' Declares a public class whose body contains no members.
''' </summary>
Public Class FormUnitPricingFormulaDesigner

End Class
