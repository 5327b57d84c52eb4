''' <summary>
''' A list item with the text shown and the value kept (DisplayMember / ValueMember).
''' </summary>
Public Class cValue
    Private mDisplay As String
    Private mValue As String

    Public Sub New(ByVal Display As String, ByVal Value As String)
        mDisplay = Display
        mValue = Value
    End Sub

    Public ReadOnly Property Display As String
        Get
            Return mDisplay
        End Get
    End Property

    Public ReadOnly Property Value As String
        Get
            Return mValue
        End Get
    End Property
End Class
