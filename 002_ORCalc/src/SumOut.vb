Public Class SumOut

End Class
