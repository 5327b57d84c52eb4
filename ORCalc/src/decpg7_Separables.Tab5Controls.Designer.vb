Imports CustContLib
Partial Class decpg7_Separables
    Inherits MyForm

    Friend WithEvents Label76 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents FuelDataEntry58 As FuelDataEntry
    Friend WithEvents FuelDataEntry60 As FuelDataEntry
    Friend WithEvents FuelDataEntry59 As FuelDataEntry
    Friend WithEvents FuelDataEntry57 As FuelDataEntry
    Friend WithEvents FuelDataEntry56 As FuelDataEntry
    Friend WithEvents FuelDataEntry55 As FuelDataEntry
    Friend WithEvents FuelDataEntry54 As FuelDataEntry
    Friend WithEvents FuelDataEntry53 As FuelDataEntry
    Friend WithEvents FuelDataEntry52 As FuelDataEntry
    Friend WithEvents FuelDataEntry51 As FuelDataEntry
    Friend WithEvents FuelDataEntry50 As FuelDataEntry
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents Label80 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label84 As Label
    Friend WithEvents TextBox_Separable_49 As TextBox
    Friend WithEvents TextBox_Separable_58 As TextBox
    Friend WithEvents TextBox_Separable_60 As TextBox
    Friend WithEvents TextBox_Separable_59 As TextBox
    Friend WithEvents TextBox_Separable_57 As TextBox
    Friend WithEvents Label85 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents TextBox_Separable_56 As TextBox
    Friend WithEvents TextBox_Separable_55 As TextBox
    Friend WithEvents TextBox_Separable_54 As TextBox
    Friend WithEvents TextBox_Separable_53 As TextBox
    Friend WithEvents TextBox_Separable_52 As TextBox
    Friend WithEvents TextBox_Separable_51 As TextBox
    Friend WithEvents TextBox_Separable_50 As TextBox
    Friend WithEvents Label87 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents Label89 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents TextBox_B1_SeparableArea As TextBox
    Friend WithEvents Label92 As Label
    Friend WithEvents TextBox_B2_SeparableArea As TextBox
    Friend WithEvents Label93 As Label
    Friend WithEvents TextBox_B3_SeparableArea As TextBox
    Friend WithEvents Label94 As Label
    Friend WithEvents TextBox_B4_SeparableArea As TextBox
    Friend WithEvents Label95 As Label
End Class
