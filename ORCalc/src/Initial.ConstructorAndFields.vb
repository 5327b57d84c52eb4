' Constructs the form and declares the state its other parts share: a validity flag, per-control
' Boolean flags, the year and a validity event.
Partial Public Class Initial

    Inherits MyForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private m_PageValid As Boolean = False

    ''' <summary>
    ''' The upper bound of 21 gives 22 flags, indices 0 through 21, all starting False.
    ''' </summary>
    Private control_count(21) As Boolean

    Public CurrentYear As Integer = Date.Now.Year

    Public Event PageNowValid As PageNowValidEventHandler

    Private MTBskip As Integer = 0

    Private DD_Available As Boolean = False
    Private prevDECStatus As Integer = 0

End Class
