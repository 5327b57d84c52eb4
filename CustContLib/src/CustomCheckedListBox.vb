' An owner-drawn list box whose items are DataRowView objects, with a row's CHECKED column
' deciding whether the item shows as checked. OnDrawItem positions each row itself, fills
' background and text colors by checked and enabled state, then draws a checkbox, the item text
' and a focus outline. A mouse click flips the clicked row's CHECKED value between the strings
' "True" and "False". The _heights array, filled while drawing, stores each drawn item's height,
' and later items are placed by summing those heights from TopIndex.
Imports System.ComponentModel
Public Class CustomCheckedListBox

    Sub New()
        InitializeComponent()

        ' OwnerDrawVariable makes the base control call OnDrawItem for each item, so the drawing
        ' below replaces the default rendering.
        Me.DrawMode = DrawMode.OwnerDrawVariable

        ' Starting with one zero slot gives UBound 0, so the growth check in OnDrawItem works from
        ' the very first item.
        ReDim _heights(0)
        _heights(0) = 0

    End Sub

#Region "Fields"
    Private _CheckedBackColor As Color = SystemColors.Highlight
    Private _CheckedDisabledBackColor As Color = SystemColors.MenuHighlight
    Private _CheckedTextColor As Color = SystemColors.HighlightText
    Private _CheckedDisabledTextColor As Color = SystemColors.GrayText
    Private _ItemHeight As Integer = 15
    ''' <summary>
    ''' Indexed by item index, each entry holds the height last drawn for that item, and the entries
    ''' are summed to find where a row starts.
    ''' </summary>
    Public _heights() As Integer
    Private _count As Integer = 0
#End Region

#Region "Properties"

    ''' <summary>
    ''' Gets or Sets the background color of checked items. 
    ''' </summary>
    <Category("Appearance")>
    <Description("The background color of checked items.")>
    Public Property CheckedBackColor() As Color
        Get
            Return _CheckedBackColor
        End Get

        Set(ByVal value As Color)
            _CheckedBackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or Sets the background color of checked items in the disabled state. 
    ''' </summary>
    <Category("Appearance")>
    <Description("The background color of checked items in the disabled state.")>
    Public Property CheckedDisabledBackColor() As Color
        Get
            Return _CheckedDisabledBackColor
        End Get

        Set(ByVal value As Color)
            _CheckedDisabledBackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or Sets the color of checked items text. 
    ''' </summary>
    <Category("Appearance")>
    <Description("The color of checked items text.")>
    Public Property CheckedTextColor() As Color
        Get
            Return _CheckedTextColor
        End Get

        Set(ByVal value As Color)
            _CheckedTextColor = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or Sets the color of checked items text in the disabled state. 
    ''' </summary>
    <Category("Appearance")>
    <Description("The color of checked items text in the disabled state.")>
    Public Property CheckedDisabledTextColor() As Color
        Get
            Return _CheckedDisabledTextColor
        End Get

        Set(ByVal value As Color)
            _CheckedDisabledTextColor = value
        End Set
    End Property

    ''' <summary>
    ''' Overridden so that getting and setting read and write only _ItemHeight.
    ''' </summary>
    Public Overrides Property ItemHeight() As Integer
        Get
            Return _ItemHeight
        End Get

        Set(ByVal value As Integer)
            _ItemHeight = value

        End Set
    End Property
#End Region

    Protected Overrides Sub OnDrawItem(ie As DrawItemEventArgs)
        ' A negative index means there is no item to paint.
        If ie.Index < 0 Then Exit Sub
        ' DirectCast requires every item to be a DataRowView, and the row must have a CHECKED
        ' column.
        Dim dr As DataRowView = DirectCast(Me.Items(ie.Index), DataRowView)

        ' An item counts as checked unless CHECKED is DBNull or equals "False", so "True" is
        ' checked and so is any other value.
        Dim checkedItem As Boolean = Not (IsDBNull(dr.Item("CHECKED")) OrElse dr.Item("CHECKED") = "False")
        Dim r As Rectangle = ie.Bounds
        Dim fnt As Font = Me.Font

        ' Each row is drawn 15 pixels tall, whatever height the supplied bounds have.
        r.Height = 15

        ' set color
        Dim brText As SolidBrush
        Dim ptCheck As Point
        Dim checkState As VisualStyles.CheckBoxState

        ' If drawing item 4 while UBound is 2, ReDim Preserve extends the array to 0..4 and keeps
        ' heights 0 through 2.
        If ie.Index > UBound(_heights) Then
            ReDim Preserve _heights(0 To ie.Index)
            _heights(ie.Index) = 0
        End If

        _heights(ie.Index) = r.Height


        ' This leaves a 15-pixel strip on the left for the checkbox, which is drawn at the
        ' original bounds' X.
        r.X += 15

        ' The supplied Y is discarded, so the row is placed only by the summed heights below.
        r.Y = 0
        ' Y is the sum of the recorded heights of the earlier items from the top visible one. With
        ' each at 15 and no scrolling, item 3 starts at 45.
        For i As Integer = Me.TopIndex To ie.Index - 1 Step 1
            r.Y += _heights(i)
        Next

        If checkedItem Then
            If Me.Enabled Then
                ' fill backcolor
                Using brBack As New SolidBrush(CheckedBackColor)
                    ie.Graphics.FillRectangle(brBack, r)
                End Using

                ' set textcolor
                brText = New SolidBrush(CheckedTextColor)
            Else
                ' fill backcolor
                Using brBack As New SolidBrush(CheckedDisabledBackColor)
                    ie.Graphics.FillRectangle(brBack, r)
                End Using

                ' set textcolor
                brText = New SolidBrush(CheckedDisabledTextColor)
            End If
        Else
            If Me.Enabled Then
                ' fill backcolor
                Using brBack As New SolidBrush(Me.BackColor)
                    ie.Graphics.FillRectangle(brBack, r)
                End Using

                ' set textcolor
                brText = New SolidBrush(Me.ForeColor)
            Else
                ' fill backcolor
                Using brBack As New SolidBrush(Me.BackColor)
                    ie.Graphics.FillRectangle(brBack, r)
                End Using

                ' set textcolor
                brText = New SolidBrush(SystemColors.GrayText)
            End If
        End If

        'draw checkbox
        ptCheck = New Point(ie.Bounds.Location.X, r.Y)
        ' With a height of 15, 15 / 2 - 7 gives 0.5, which becomes 0 when converted to Integer, so
        ' the box sits 1 pixel right and level with the row's top.
        ptCheck.Offset(1, _heights(ie.Index) / 2 - 7)
        checkState = VisualStyles.CheckBoxState.UncheckedNormal
        If checkedItem Then checkState = VisualStyles.CheckBoxState.CheckedNormal

        CheckBoxRenderer.DrawCheckBox(ie.Graphics, ptCheck, checkState)

        'draw text
        Using brText
            ' The control's Name is only a fallback text and is replaced whenever the list has
            ' items.
            Dim s As String = Me.Name

            If Me.Items.Count > 0 Then
                s = GetItemText(Items(ie.Index))
            End If

            Using sf As New StringFormat()
                sf.LineAlignment = StringAlignment.Center

                ' This pads the text 3 pixels on each side and shrinks r, and the focus outline
                ' below reuses that smaller r.
                r.Inflate(-3, 0)
                ie.Graphics.DrawString(s, Me.Font, brText, CType(r, RectangleF), sf)
            End Using
        End Using

        'draw focus rectangle
        If (ie.State And DrawItemState.Focus) = DrawItemState.Focus Then
            Using pn As New Pen(Color.Black)
                pn.DashStyle = Drawing2D.DashStyle.Dot
                ' After both inflates, the outline sits 1 pixel inside the row rectangle on every
                ' side.
                r.Inflate(2, -1)
                ie.Graphics.DrawRectangle(pn, r)
            End Using
        End If
    End Sub

    Private Sub CustomCheckedListBox_MouseClick(sender As Object, e As MouseEventArgs) Handles MyBase.MouseClick
        ' IndexFromPoint gives a negative value when the click is not over an item.
        Dim clickedItem As Integer = Me.IndexFromPoint(e.Location)
        If clickedItem < 0 Then Exit Sub
        Dim dr As DataRowView = DirectCast(Me.Items(clickedItem), DataRowView)
        Dim checkedItem As Boolean = Not (IsDBNull(dr.Item("CHECKED")) OrElse dr.Item("CHECKED") = "False")

        ' The value is written back as a string, so a DBNull cell becomes "True" and a "False"
        ' cell becomes "True".
        dr.Row.Item("CHECKED") = (Not checkedItem).ToString
    End Sub

End Class
