' Declares the controls of the Initial form, which extends ORCalc.MyForm, as Friend WithEvents
' fields, plus a few private date and integer fields, and disposes the designer's component
' container when the form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Initial
    Inherits ORCalc.MyForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means any Handles clause on these controls is rewired automatically whenever a
    ''' field is assigned a new control instance.
    ''' </summary>
    Friend WithEvents TextBox_Occupier As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button_Set_Nominated_Date As System.Windows.Forms.Button
    Friend WithEvents MaskedTextBox_Nominated_Date As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Button_SetMainHeating_Start As System.Windows.Forms.Button
    Friend WithEvents Button_SetMainHeating_End As System.Windows.Forms.Button
    Friend WithEvents MaskedTextBox_Main_Heating_Start As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBox_Main_Heating_End As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Assessment_Period_Alignment As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Main_Heat_Fuel As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Comment As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its name this is a plain TextBox, so no input mask applies and MaskedTextBox members
    ''' such as Mask are not available on it.
    ''' </summary>
    Friend WithEvents MaskedTextBox_UPRN As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_PI_Limit As System.Windows.Forms.TextBox
    Friend WithEvents Button_Process As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Country As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Scheme As System.Windows.Forms.TextBox
    Friend WithEvents Button_Set_Inspection_Date As System.Windows.Forms.Button
    Friend WithEvents MaskedTextBox_Inspection_Date As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lblCIPDates As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblAssessmentDates As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CalPopUP As CustContLib.CalendarPopUP
    Friend WithEvents ComboBox_Related_Disclosure As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Transaction_Type As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chkNinetyFivePercent As System.Windows.Forms.CheckBox
    Friend WithEvents Button_Next As CustContLib.StateButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rbTypeAROnly As System.Windows.Forms.RadioButton
    Friend WithEvents rbFullDec As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents TextBox_EPC As TextBox
    Friend WithEvents Label45 As Label

#Region "Declarations"

    Dim MaxDiff As Integer                     'differences between default and new date must be < max diff or warn
    ''' <summary>
    ''' A Dim at class level is Private, so these fields are visible only inside Initial and its
    ''' partial parts.
    ''' </summary>
    Dim Diff As Integer
    ''' <summary>
    ''' Date fields start as Date.MinValue until assigned, just as the Integer fields start at 0, so
    ''' a read before assignment yields those defaults rather than an error.
    ''' </summary>
    Dim assessmentDate As Date
    Dim DDStartDate As Date
    Dim DDEndDate As Date
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The call is skipped when components is Nothing and when disposing is False, which is
            ' the finalizer path where managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            ' Finally makes the base form release its own resources even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
