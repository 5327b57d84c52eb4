' Selects a value in a named control found anywhere inside a tab page, handling combo boxes whose
' items are cValue objects and the custom checked list box whose items are data rows.
Imports System.Data
Imports System.Environment

Module Module2

    ''' <summary>
    ''' Acts only when exactly one control with that name is found; for a ComboBox the first item
    ''' whose Value equals sValue is selected, and every item must be a cValue for the loop variable
    ''' to accept it.
    ''' </summary>
    Public Sub SelectOrCheck(ByVal TP As TabPage, ByVal ControlName As String, ByVal sValue As String)

        Dim cc As Control()
        Dim item As cValue
        Dim clb As CustContLib.CustomCheckedListBox

        cc = TP.Controls.Find(ControlName, True)

        If cc.Length = 1 Then

            If TypeOf (cc(0)) Is ComboBox Then
                Dim tmp As ComboBox = cc(0)

                For Each item In tmp.Items
                    If item.Value = sValue Then
                        tmp.SelectedItem = item
                        Exit For
                    End If
                Next

            ElseIf TypeOf cc(0) Is CustContLib.CustomCheckedListBox Then

                clb = cc(0)

                clb.SelectedValue = sValue

                ' When no item is selected after setting SelectedValue, nothing is checked;
                ' otherwise the bound row's CHECKED column is set to tick it.
                If clb.SelectedItem IsNot Nothing Then
                    Dim a As System.Data.DataRowView
                    a = CType(clb.SelectedItem, System.Data.DataRowView)
                    a.Row("CHECKED") = True
                End If

            End If

        End If

    End Sub

End Module
