Partial Public Class decpg7_Separables
    Inherits MyForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private m_PageValid As Boolean = False
    Private EnabledTabs As Integer = 0
    Private CompleteFDataE As Integer = 0

    Private NumberFDataE As Integer = 0

    ''' <summary>
    ''' VB array bounds are inclusive, so each holds 61 entries, indexes 0 to 60.
    ''' </summary>
    Private SEDE(60) As Decimal
    Private SEDNE(60) As Decimal
    Private SEDT(60) As Decimal
    Public TotalSEDE As Decimal = 0
    Public TotalSEDNE As Decimal = 0
    Private skip As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components stays Nothing unless the designer creates it, so check before disposing.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
