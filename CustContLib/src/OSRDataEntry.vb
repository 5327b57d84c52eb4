' A user control for one data-entry row, with a name box, a generation box, start and end date
' boxes, an energy type list, a read-only 365-day energy box and a delete button. Each handler
' re-raises a child control's event as the control's own event, with the control itself as sender,
' so a host holding several rows can tell which row changed. The energy type is fixed first by the
' constructor and then follows the list's selection.
Imports System.ComponentModel

Public Class OSRDataEntry

#Region " Declaration & Properties "


    Public Event StartDateButtonClickedEvent As System.EventHandler
    Public Event EndDateButtonClickedEvent As System.EventHandler
    Public Event GenerationTextChangedEvent As System.EventHandler
    Public Event DateTextChangedEvent As System.EventHandler
    Public Event NameTextChangedEvent As System.EventHandler
    Public Event DeletedEvent As System.EventHandler
    Public Event EnergyTypeChangedEvent As System.EventHandler

    Private dAnnualDayEnergy As Decimal
    Private iEnergyType As Integer

#End Region

#Region " New "

    Public Sub New(ByVal strMainheatFuel As String, ByVal TheEnergyType As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iEnergyType = TheEnergyType
        ' When the fuel is not "Electricity" and the type is not 3, the fourth list item is
        ' dropped, and any later items move down one index; this must run before the selection
        ' below so that index 3 still refers to the original item.
        If strMainheatFuel <> "Electricity" And iEnergyType <> 3 Then ComboBox_OSR_Type.Items.RemoveAt(3)
        ' This fires the SelectedIndexChanged handler, which writes the same index back into
        ' iEnergyType.
        ComboBox_OSR_Type.SelectedIndex = iEnergyType

    End Sub
    Private Sub OSRDataEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim generationBox As New NumericTextbox(tbGeneration)
    End Sub
#End Region

#Region " Properties "


    <EditorBrowsable(EditorBrowsableState.Always)> Public Property NameText() As String
        Get
            Return tbName.Text
        End Get
        Set(ByVal Value As String)
            tbName.Text = Value
            ' Allows 14 pixels per 24 characters plus 6, e.g. 50 characters gives Ceiling(2.08) =
            ' 3 lines, a height of 48 and a control height of 92; empty text gives 6 and 50.
            tbName.Height = (14 * Math.Ceiling(tbName.TextLength / 24)) + 6
            Me.Height = 44 + tbName.Height
        End Set
    End Property
    <EditorBrowsable(EditorBrowsableState.Always)> Public Property GenerationText() As String
        Get
            Return Me.tbGeneration.Text
        End Get
        Set(ByVal Value As String)
            Me.tbGeneration.Text = Value
        End Set
    End Property
    <EditorBrowsable(EditorBrowsableState.Always)> Public Property MaskedTextBox1Text() As String
        Get
            Return mtbStartDate.Text
        End Get
        Set(ByVal Value As String)
            mtbStartDate.Text = Value
        End Set
    End Property
    <EditorBrowsable(EditorBrowsableState.Always)> Public Property MaskedTextBox2Text() As String
        Get
            Return mtbEndDate.Text
        End Get
        Set(ByVal Value As String)
            mtbEndDate.Text = Value
        End Set
    End Property
    <EditorBrowsable(EditorBrowsableState.Always)> Public Property AnnualDayEnergy() As Decimal
        Get
            Return Me.dAnnualDayEnergy
        End Get
        Set(ByVal Value As Decimal)
            Me.dAnnualDayEnergy = Value
            ' The box shows a rounded copy, e.g. 1234.56 shows as "1,234.6", while the getter
            ' returns the exact stored value.
            Me.tb365DayEnergy.Text = Format(Me.dAnnualDayEnergy, "#,##0.0")
        End Set
    End Property
    <EditorBrowsable(EditorBrowsableState.Always)> Public ReadOnly Property EnergyType() As Integer
        Get
            ' Holds the list's selected index, so it shifts with any item removed in the
            ' constructor.
            Return iEnergyType
        End Get
    End Property

#End Region

#Region " Events "

    Private Sub StartDateButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartDate.Click

        ' Every re-raised event passes Me rather than the inner control as sender.
        RaiseEvent StartDateButtonClickedEvent(Me, e)

    End Sub
    Private Sub EndDateButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEndDate.Click

        RaiseEvent EndDateButtonClickedEvent(Me, e)

    End Sub
    Private Sub GenerationTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGeneration.TextChanged

        RaiseEvent GenerationTextChangedEvent(Me, e)

    End Sub
    ''' <summary>
    ''' Both date boxes share one event, so subscribers must read both properties to see which
    ''' changed.
    ''' </summary>
    Private Sub DateTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mtbEndDate.TextChanged, mtbStartDate.TextChanged

        RaiseEvent DateTextChangedEvent(Me, e)

    End Sub
    Private Sub DeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        RaiseEvent DeletedEvent(Me, e)

    End Sub

    ''' <summary>
    ''' Shared, so it uses only the sender and can serve any TextBox.
    ''' </summary>
    Friend Shared Sub numericTextboxKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tbGeneration.KeyPress
        ' Restrict keys to 0-9, '.', and control characters.

        ' Get the input data and current key.
        Dim textSender As TextBox = CType(sender, TextBox)
        Dim c As Char = e.KeyChar

        ' If c is a digit, update e.Handled to suppress ineligible digits.
        If IsNumeric(e.KeyChar) And e.KeyChar <> "-" Then
            ' Checks the key as if appended to the end, e.g. "12" then "3" tests "123" and is
            ' allowed.
            e.Handled = Not IsNumeric(textSender.Text + e.KeyChar)

            Exit Sub
        End If

        ' If c is a decimal point, update e.Handled to suppress entering 
        ' multiple decimal points.
        If e.KeyChar = "." Then
            ' Allowed when it replaces a selected "." or still gives a number, so "1.5" then "."
            ' tests "1.5." and is blocked.
            If Not (textSender.SelectedText = "." Or IsNumeric(textSender.Text + e.KeyChar)) Then e.Handled = True
            Exit Sub
        End If

        ' If c is not a control character, suppress it.
        If Not Char.IsControl(e.KeyChar) Then
            ' Control characters such as backspace pass through, and letters and other symbols are
            ' blocked.
            e.Handled = True
        End If

    End Sub
    Private Sub ComboBox_OSR_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_OSR_Type.SelectedIndexChanged
        ' Keeps EnergyType in step with the list before subscribers are told.
        iEnergyType = ComboBox_OSR_Type.SelectedIndex
        RaiseEvent EnergyTypeChangedEvent(Me, e)
    End Sub
    Private Sub tbName_TextChanged(sender As Object, e As EventArgs) Handles tbName.TextChanged
        RaiseEvent NameTextChangedEvent(Me, e)
    End Sub
#End Region

End Class
