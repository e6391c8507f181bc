' Stand-in for the third-party Com.Windows.Forms.FontPicker control, which is not to be had here:
' it shows its font's name and size, and a click opens a FontDialog unless ReadOnly is set.
Namespace Com.Windows.Forms
    Public Class FontPicker
        Inherits Control
        Private mValue As Font = SystemFonts.DefaultFont
        Public Property [ReadOnly] As Boolean
        Public Property Context As Object
        Public Event ValueChanged As EventHandler

        Public Property Value As Font
            Get
                Return mValue
            End Get
            Set(ByVal v As Font)
                mValue = v
                Text = If(v Is Nothing, "", v.Name & ", " & v.SizeInPoints & "pt")
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.VerticalCenter)
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            If [ReadOnly] Then Exit Sub
            Using d As New FontDialog With {.Font = Value}
                If d.ShowDialog() = DialogResult.OK Then Value = d.Font
            End Using
        End Sub
    End Class
End Namespace
