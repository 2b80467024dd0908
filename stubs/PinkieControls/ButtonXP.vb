' Stand-in for the third-party PinkieControls library's ButtonXP, which no registry serves:
' a plain Windows Forms button with the members the designers set.
Public Class ButtonXP
    Inherits System.Windows.Forms.Button

    Public Enum Schemes
        Blue
        OliveGreen
        Silver
    End Enum

    Public Property DefaultScheme As Boolean
    Public Property Hint As String = ""
    Public Property Scheme As Schemes = Schemes.Silver
End Class
