Public Class Ambiance_Button_1
    Inherits Button

    Private _TextAlignment As StringAlignment = StringAlignment.Center

    ' Near, Center or Far places the text at the left, middle or right of the button.
    Public Property TextAlignment() As StringAlignment
        Get
            Return _TextAlignment
        End Get
        Set(ByVal value As StringAlignment)
            _TextAlignment = value
            TextAlign = {ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight}(value)
        End Set
    End Property
End Class
