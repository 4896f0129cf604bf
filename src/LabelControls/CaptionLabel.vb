' Pairs the control's own text and font, exposed as Unit and TitleFont, with the inner
' MegabyteLabel, whose text, font, color and alignment are exposed as Caption, SubtitleFont,
' ForeColor and TextAlign. ApplyCaption copies the stored title into MegabyteLabel on Load and
' whenever Title or SubtitleFont is set. This means a Caption set earlier is replaced by Title at
' those points.
Namespace LabelControls
Public Class CaptionLabel

    Private m_Title As String
    Private m_Margin As Integer
    Private m_TopMargin As Integer

    Private Sub CaptionLabel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A Title assigned before the control loads is pushed to MegabyteLabel here.
        Call ApplyCaption()
    End Sub

    Public Property Title As String
        Get
            Return m_Title
        End Get
        Set(value As String)
            m_Title = value

            Call ApplyCaption()

            Refresh()
        End Set
    End Property

    Public Property TitleFont() As Drawing.Font
        Get
            Return MyBase.Font
        End Get
        Set(value As Drawing.Font)
            MyBase.Font = value
        End Set
    End Property

    Public Overloads Property ForeColor() As Drawing.Color
        Get
            Return MegabyteLabel.ForeColor
        End Get
        Set(value As Drawing.Color)
            MegabyteLabel.ForeColor = value
        End Set
    End Property

    Public Overloads Property TextAlign As ContentAlignment
        Get
            Return MegabyteLabel.TextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            MegabyteLabel.TextAlign = value
            Refresh()
        End Set
    End Property

    Public Property SubtitleFont As Drawing.Font
        Get
            Return MegabyteLabel.Font
        End Get
        Set(value As Drawing.Font)
            MegabyteLabel.Font = value
            Call ApplyCaption()
            Me.Refresh()
        End Set
    End Property

    Public Property Caption As String
        Get
            Return MegabyteLabel.Text
        End Get
        Set(value As String)
            MegabyteLabel.Text = value
            Me.Refresh()

        End Set
    End Property

    Public Property Unit As String
        Get
            Return MyBase.Text
        End Get
        Set(value As String)
            ' Unit lives in the base Text, separate from Caption in MegabyteLabel.
            MyBase.Text = value
        End Set
    End Property


    Private Sub ApplyCaption()
        MegabyteLabel.Text = m_Title
        ' ForeColor and TextAlign here resolve to this class's properties, which read
        ' MegabyteLabel, so the label keeps its current values.
        MegabyteLabel.ForeColor = ForeColor

        MegabyteLabel.TextAlign = TextAlign

    End Sub


End Class
End Namespace
