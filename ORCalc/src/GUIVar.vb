''' <summary>
''' State of the page framework: LoadNow is 1 while a page loads and 0 while the user edits;
''' PrevCtrl is the fingerprint of the page last shown.
''' </summary>
Public Class GUIVar
    Public LoadNow As Integer = 0
    Public PrevCtrl As String = Nothing
End Class
