Partial Class InputGridCOM
    Inherits InputGrid

End Class
