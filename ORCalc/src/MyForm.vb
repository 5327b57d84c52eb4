''' <summary>
''' Raised by a page when its data becomes valid or invalid; handled by ORCFile.CheckForData.
''' </summary>
Public Delegate Sub PageNowValidEventHandler(ByVal prop As String, ByVal complete As Boolean)

''' <summary>
''' Base form of every page shown in the main window. UpdateData fills the page from ActiveFile;
''' DataUpload writes it back and returns True to keep the user on the page.
''' </summary>
Public Class MyForm
    Inherits Form

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Sub UpdateData()
    End Sub

    Public Overridable Function DataUpload(Optional ByVal IsSave As Boolean = False) As Boolean
        Return False
    End Function

End Class
