' Subclasses an existing TextBox's window so a paste is accepted only when the resulting text,
' with commas removed, is numeric and above zero; all other messages go to the default handler.
Imports System.Windows.Forms

Public Class NumericTextbox
    Inherits NativeWindow
    Dim tb As TextBox
    Const WM_PASTE = &H302

    Private Sub New()
        '' prevent using of empty constructor
    End Sub

    Public Sub New(tb As TextBox)
        Me.tb = tb
        AssignHandle(tb.Handle)
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        Select Case m.Msg
            Case WM_PASTE
                If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                    Dim paste As String = Clipboard.GetDataObject().GetData(DataFormats.Text)
                    ' remove mask from number
                    If paste.Contains(",") Then
                        paste = Replace(paste, ",", "")
                    End If
                    ' create full number
                    Dim fullNumber As String = Mid(tb.Text, 1, tb.SelectionStart) + paste + Mid(tb.Text, tb.SelectionStart + tb.SelectionLength + 1, Len(tb.Text))
                    ' check if is numeric and is positive
                    If IsNumeric(fullNumber) AndAlso fullNumber > 0 Then
                        ' The comma-free text replaces the selection, so with 1234, the caret
                        ' after 12 and 5,0 pasted, the box becomes 125034.
                        tb.SelectedText = paste
                    Else
                        ' A rejected paste is dropped without forwarding, leaving the text
                        ' unchanged.
                        Exit Select
                    End If
                Else
                    MyBase.WndProc(m)
                End If
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub
End Class
