''' <summary>
''' A ProgressBar whose bar rises from the bottom: Value of Maximum of its height is filled in
''' ForeColor. The control paints itself, since Mono ignores the native vertical style.
''' </summary>
Public Class MyVerticalProgessBar
    Inherits ProgressBar

    Public Sub New()
        SetStyle(ControlStyles.UserPaint, True)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim filled As Integer = CInt(Height * Value / Maximum)

        e.Graphics.Clear(BackColor)
        Using brush As New SolidBrush(ForeColor)
            e.Graphics.FillRectangle(brush, 0, Height - filled, Width, filled)
        End Using
        ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
    End Sub
End Class
