Partial Public Class DataSetControlStrips
End Class
