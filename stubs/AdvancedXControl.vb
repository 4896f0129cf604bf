' Stand-in for AdvancedXControl, which no registry serves here: it draws a button image as a
' gradient of four colours with a border, at the size asked for.
Imports System.Drawing.Drawing2D

Namespace AdvancedXControl

    Public Class Color1
        Public ReadOnly Colors As Color()

        Public Sub New(c1 As Color, c2 As Color, c3 As Color, c4 As Color)
            Colors = {c1, c2, c3, c4}
        End Sub
    End Class

    Public Class Line
        Public Enum MODE
            GradientOnBack
        End Enum
    End Class

    Public Class [Shared]
        Public Shared Function GetButtonImage(width As Integer, height As Integer, colors As Color1, shape As Integer, rounded As Boolean, radius As Integer,
                                              glass As Boolean, glassAlpha As Integer, angle As Integer, reflect As Boolean, offsetX As Integer, offsetY As Integer,
                                              padding As Integer, shade As Integer, mode As Line.MODE, borderColor As Color, borderWidth As Integer,
                                              innerBorderColor As Color, innerBorderWidth As Integer) As Image
            Dim bmp As New Bitmap(Math.Max(width, 1), Math.Max(height, 1))
            Using g = Graphics.FromImage(bmp)
                Dim area As New Rectangle(0, 0, bmp.Width, bmp.Height)
                If mode = Line.MODE.GradientOnBack Then
                    Using brush As New LinearGradientBrush(area, colors.Colors(0), colors.Colors(3), CSng(angle))
                        brush.InterpolationColors = New ColorBlend() With {.Colors = colors.Colors, .Positions = {0.0F, 1 / 3.0F, 2 / 3.0F, 1.0F}}
                        g.FillRectangle(brush, area)
                    End Using
                End If
                Using pen As New Pen(borderColor, borderWidth)
                    g.DrawRectangle(pen, 0, 0, bmp.Width - 1, bmp.Height - 1)
                End Using
                Using pen As New Pen(innerBorderColor, innerBorderWidth)
                    g.DrawRectangle(pen, borderWidth, borderWidth, bmp.Width - 1 - 2 * borderWidth, bmp.Height - 1 - 2 * borderWidth)
                End Using
            End Using
            Return bmp
        End Function
    End Class

End Namespace
