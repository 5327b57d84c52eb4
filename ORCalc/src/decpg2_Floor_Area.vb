' Declares part of a form page derived from MyForm that holds its controls, a page-validity flag
' and three benchmark integers, and frees its component container when disposed.
Imports CustContLib
Imports Microsoft.VisualBasic.Devices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class decpg2_Floor_Area
    Inherits MyForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextBox_TotalUnconditioned As TextBox
    Friend WithEvents Button_Next As CustContLib.StateButton

    ''' <summary>
    ''' Starts False, so the page counts as not valid until it is set.
    ''' </summary>
    Dim m_PageValid As Boolean = False

    Public CompositeBenchmarkE, CompositeBenchmarkNE, CompositeBenchmark As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Frees the container only on an explicit Dispose and only if it exists, while the base
        ' call runs in every case.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
