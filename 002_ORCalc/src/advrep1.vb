Imports ORGen

Partial Public Class advrep1
    Inherits MyForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' Control Arrays
    Private NewARctl As Control() = {}
    ''' <summary>
    ''' These start as empty arrays, not Nothing, so Length and loops work before any question
    ''' controls are built.
    ''' </summary>
    Private NewARddl As ComboBox() = {}
    Private NewARlb As CustContLib.CustomCheckedListBox() = {}
    Private NewARlbl As Label() = {}
    Private NewARtlp As TableLayoutPanel() = {}

    ' Table/Label Arrays
    Private CompStr As String() = {}

    ' Question Groups
    Private AR_Question_Groups(10) As Integer
    Private m_PageValid As Boolean = False

    ' The question tabs built by LoadQuestions, keyed by tab name.
    Private TempTabs As Collection

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub Skip_Questions(sender As Object, e As EventArgs)
    End Sub

    Private Sub LoseFocus(sender As Object, e As EventArgs)
    End Sub

End Class
