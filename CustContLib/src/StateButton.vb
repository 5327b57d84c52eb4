' Button that shows one stored image while enabled and another while disabled, reapplying the
' choice whenever either image is assigned or the enabled state changes.
Imports System.ComponentModel

Public Class StateButton : Inherits Button

  Private DisabledImg As Image
  Private DefaultImg As Image

  <EditorBrowsable(EditorBrowsableState.Always)>
  Public Property DisabledImage As Image
    Get
      Return DisabledImg
    End Get
    Set(value As Image)
      DisabledImg = value
      SetImage()
    End Set
  End Property

  <EditorBrowsable(EditorBrowsableState.Always)>
  Public Property DefaultImgage As Image
    Get
      Return DefaultImg
    End Get
    Set(value As Image)
      DefaultImg = value
      SetImage()
    End Set
  End Property

  Sub New()
    SetImage()
  End Sub

  ''' <summary>
  ''' Updating the image first lets EnabledChanged handlers see the new Image.
  ''' </summary>
  Protected Overrides Sub OnEnabledChanged(e As EventArgs)
    SetImage()
    MyBase.OnEnabledChanged(e)
  End Sub
  ''' <summary>
  ''' Picks by Enabled; an image that was never set leaves Image as Nothing.
  ''' </summary>
  Private Sub SetImage()
    If Enabled Then
      Image = DefaultImgage
    Else
      Image = DisabledImage
    End If
  End Sub

  Protected Overrides Sub OnPaint(e As PaintEventArgs)
    MyBase.OnPaint(e)
  End Sub
End Class
