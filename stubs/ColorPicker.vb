' Stand-in for the third-party LaMarvin.Windows.Forms.ColorPicker control, which is not to be had
' here: it shows its colour, and a click opens a ColorDialog.
Namespace LaMarvin.Windows.Forms
    Public Class ColorPicker
        Inherits Control
        Private mColor As Color = Color.Black
        Public Property Appearance As ColorPickerAppearance
        Public Event ColorChanged As EventHandler

        Public Enum ColorPickerAppearance
            Enhanced
        End Enum

        Public Property Color As Color
            Get
                Return mColor
            End Get
            Set(ByVal v As Color)
                mColor = v
                Invalidate()
                RaiseEvent ColorChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using b As New SolidBrush(mColor)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
            ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle)
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Using d As New ColorDialog With {.Color = Color}
                If d.ShowDialog() = DialogResult.OK Then Color = d.Color
            End Using
        End Sub
    End Class
End Namespace
