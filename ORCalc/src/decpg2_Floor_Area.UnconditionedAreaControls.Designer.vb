Partial Class decpg2_Floor_Area
    Inherits MyForm

    Friend WithEvents TextBox_AreaType8 As TextBox
    Friend WithEvents TextBox_UnConditionedArea_7 As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents TextBox_AreaType7 As TextBox
    Friend WithEvents TextBox_UnConditionedArea_6 As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents TextBox_AreaType6 As TextBox
    Friend WithEvents TextBox_UnConditionedArea_5 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents TextBox_AreaType5 As TextBox
    Friend WithEvents TextBox_UnConditionedArea_4 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents TextBox_AreaType4 As TextBox
    Friend WithEvents TextBox_UnConditionedArea_3 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents TextBox_AreaType3 As TextBox
    Friend WithEvents TextBox_UnConditionedArea_2 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBox_AreaType2 As TextBox
    Friend WithEvents TextBox_UnConditionedArea_1 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBox_AreaType1 As TextBox
    Friend WithEvents TextBox_UnConditionedArea_10 As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents TextBox_AreaType10 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBox_OveralTUFA As TextBox
    Friend WithEvents Label32 As Label
End Class
