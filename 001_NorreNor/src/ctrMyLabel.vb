''' <summary>
''' A caption label of the data screens: an inner Label (lbltext) showing strSetLabelText.
''' </summary>
Public Class ctrMyLabel
    Inherits UserControl

    Public lbltext As Label

    Public Sub New()
        lbltext = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleRight, .AutoSize = False}
        Controls.Add(lbltext)
    End Sub

    Public Property strSetLabelText() As String
        Get
            Return lbltext.Text
        End Get
        Set(ByVal value As String)
            lbltext.Text = value
        End Set
    End Property

    Public Property strSetLabelName() As String
        Get
            Return lbltext.Name
        End Get
        Set(ByVal value As String)
            ' Nothing reads back as "" on .NET, but as Nothing under Mono, where Controls.Find then fails.
            lbltext.Name = If(value, "")
        End Set
    End Property
End Class
