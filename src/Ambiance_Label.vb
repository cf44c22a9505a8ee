''' <summary>
''' Label subclass adding nothing to the base Label it inherits.
''' </summary>
Public Class Ambiance_Label
    Inherits Label
End Class
