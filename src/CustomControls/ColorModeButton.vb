Imports AdvancedXControl
Namespace CustomControls
Public Class ColorModeButton

    ''' <summary>
    ''' The setter of Checked and the MouseUp toggle both write this field.
    ''' </summary>
    Private m_Checked As Boolean
    ''' <summary>
    ''' Only 0 and 1 pick a gradient in Paint; for any other value, c stays Nothing.
    ''' </summary>
    Private m_ColorMode As Integer

    ''' <summary>
    ''' Setting the value repaints the control, so the checked look changes at once.
    ''' </summary>
    Public Property Checked() As Boolean
        Get
            Return m_Checked
        End Get
        Set(ByVal value As Boolean)
            m_Checked = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The designers' name for Checked.
    ''' </summary>
    Public Property Value() As Boolean
        Get
            Return Checked
        End Get
        Set(ByVal value As Boolean)
            Checked = value
        End Set
    End Property

    Public Property BorderColor As Color
    Public Property CheckBoxColor As Color
    Public Property CheckSignColor As Color
    Public Property CheckSignWeight As Single

    Public Function GetColorMode() As Integer
        Return m_ColorMode
    End Function

    Public Sub SetColorMode(value As Integer)
        m_ColorMode = value
        Invalidate()
    End Sub

    ''' <summary>
    ''' Both states use the same four colours, with the alpha raised from 100 to 220 when checked.
    ''' Mode 1 passes them in reverse order, so the gradient runs the other way. The whole face is a
    ''' single image from [Shared].GetButtonImage, sized to Width by Height and drawn at the origin.
    ''' </summary>
    Private Sub ColorModeButton_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Dim cL1 As Color = Color.FromArgb(100, 8, 193, 251)
        Dim cL2 As Color = Color.FromArgb(100, 2, 196, 247)
        Dim cL3 As Color = Color.FromArgb(100, 7, 221, 240)
        Dim cL4 As Color = Color.FromArgb(100, 6, 250, 215)

        Dim c As Color1

        If m_ColorMode = 0 Then
            c = New Color1(cL1, cL2, cL3, cL4)
        ElseIf m_ColorMode = 1 Then
            c = New Color1(cL4, cL3, cL2, cL1)
        End If

        ' The checked set replaces the unchecked one chosen above, keeping the same mode ordering.
        If m_Checked Then
            Dim cC1 As Color = Color.FromArgb(220, 8, 193, 251)
            Dim cC2 As Color = Color.FromArgb(220, 2, 196, 247)
            Dim cC3 As Color = Color.FromArgb(220, 7, 221, 240)
            Dim cC4 As Color = Color.FromArgb(220, 6, 250, 215)

            If m_ColorMode = 0 Then
                c = New Color1(cC1, cC2, cC3, cC4)
            ElseIf m_ColorMode = 1 Then
                c = New Color1(cC4, cC3, cC2, cC1)
            End If
        End If

        e.Graphics.DrawImage([Shared].GetButtonImage(Width, Height, c, 2, True, 10, False, 50, 0, False, 0, 0, 7, 0, Line.MODE.GradientOnBack, Color.FromArgb(100, 0, 0, 0), 1, Color.FromArgb(100, 0, 0, 0), 1), 0, 0)
    End Sub

    ''' <summary>
    ''' Each mouse release flips the state, with the same effect as Checked = Not Checked. The field
    ''' is written directly, so Invalidate below provides the repaint.
    ''' </summary>
    Private Sub ColorModeButton_MouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseUp
        If Me.m_Checked Then
            m_Checked = False
        Else
            m_Checked = True
        End If
        Invalidate()
    End Sub
End Class
End Namespace
