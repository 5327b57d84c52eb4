Public Class decpg6_Fuel_Consumption

End Class
