Imports System.Globalization

' A TextBox for numbers: typed text stays as typed, and the value is kept within MinValue..MaxValue
' when it is set, when an arrow key or the mouse wheel changes it, and when the box is left.
Public Class MyTextBox
    Inherits TextBox

    ''' <summary>
    ''' This holds the last value set through NumericValue; typing changes only Text until OnLeave,
    ''' an arrow key or the wheel parses it with Val.
    ''' </summary>
    Private mNumericValue As Double
    Private mBackColor As Color
    Private mParent As Control

    Public Property MinValue As Double
    Public Property MaxValue As Double
    Public Property Decimals As Integer
    Public Property RoundingStep As Double
    Public Property ArrowsIncrement As Double
    Public Property Increment As Double
    Public Property BackColor_Over As Color
    Public Property RectangleColor As Color
    Public Property RectangleStyle As ButtonBorderStyle
    Public Property ShadowColor As Color

    Public Property NumericValue As Double
        Get
            Return mNumericValue
        End Get
        Set(ByVal value As Double)
            ' Rounding comes before the limits, so the limits win: with RoundingStep 0.5 and
            ' MaxValue 2, setting 2.8 gives 5.6, rounded to 6, which is 3.0 and then cut to 2.
            If RoundingStep > 0 Then value = Math.Round(value / RoundingStep) * RoundingStep
            If value < MinValue Then value = MinValue
            If value > MaxValue Then value = MaxValue
            mNumericValue = value
            ' The invariant culture always writes a decimal point, which Val, being
            ' culture-independent, reads back correctly.
            Text = value.ToString("F" & Decimals.ToString, CultureInfo.InvariantCulture)
        End Set
    End Property

    Public Property NumericValueInteger As Integer
        Get
            Return CInt(mNumericValue)
        End Get
        Set(ByVal value As Integer)
            NumericValue = value
        End Set
    End Property

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        NumericValue = Val(Text)
        MyBase.OnLeave(e)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Up Then
            ' Each step starts from the text as typed, so an entry not yet confirmed is included
            ' before the limits apply.
            NumericValue = Val(Text) + ArrowsIncrement
            e.Handled = True
        ElseIf e.KeyCode = Keys.Down Then
            NumericValue = Val(Text) - ArrowsIncrement
            e.Handled = True
        End If
        MyBase.OnKeyDown(e)
    End Sub

    Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
        ' Delta is 120 per wheel notch, so one notch up adds Increment once and one notch down
        ' subtracts it.
        NumericValue = Val(Text) + Increment * e.Delta / 120
        MyBase.OnMouseWheel(e)
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        ' The color in effect on entry is restored on leave, so a BackColor set while the pointer
        ' is over the box is lost.
        mBackColor = BackColor
        BackColor = BackColor_Over
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        BackColor = mBackColor
        MyBase.OnMouseLeave(e)
    End Sub

    ' The frame and the shadow are drawn on the parent, around the box.
    Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
        ' The handler is taken off the old parent first, so a box moved between containers paints
        ' its frame only on its current parent.
        If mParent IsNot Nothing Then RemoveHandler mParent.Paint, AddressOf Parent_Paint
        mParent = Parent
        If mParent IsNot Nothing Then AddHandler mParent.Paint, AddressOf Parent_Paint
        MyBase.OnParentChanged(e)
    End Sub

    Private Sub Parent_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim r As Rectangle = Bounds
        Using b As New SolidBrush(ShadowColor)
            ' The shadow is two 2-pixel strips below and right of the box, and the border is drawn
            ' one pixel outside Bounds.
            e.Graphics.FillRectangle(b, r.Left + 2, r.Bottom, r.Width, 2)
            e.Graphics.FillRectangle(b, r.Right, r.Top + 2, 2, r.Height)
        End Using
        r.Inflate(1, 1)
        ControlPaint.DrawBorder(e.Graphics, r, RectangleColor, RectangleStyle)
    End Sub
End Class
