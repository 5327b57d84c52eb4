<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class decpg6_Fuel_Consumption
    Inherits MyForm

End Class
