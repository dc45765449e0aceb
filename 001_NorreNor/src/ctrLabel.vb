''' <summary>
''' A Windows Forms label that stores a Required flag and can switch its font between bold and
''' regular.
''' </summary>
Public Class ctrLabel
    Inherits Windows.Forms.Label

    Private blnIsRequired As Boolean = False

    Public Property Required() As Boolean
        Set(ByVal Value As Boolean)
            blnIsRequired = Value
        End Set
        Get
            Return blnIsRequired
        End Get
    End Property

    Private Sub ChangeForntStyle(ByVal iblnFlag As Boolean)
        If iblnFlag Then
            ' Building the font from Me.Font keeps the current family and size and changes only
            ' the style.
            Me.Font = New Font(Me.Font, FontStyle.Bold)
        Else
            Me.Font = New Font(Me.Font, FontStyle.Regular)

        End If
    End Sub

End Class
