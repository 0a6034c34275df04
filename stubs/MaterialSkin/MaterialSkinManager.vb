' Stand-in for the MaterialSkin skinning library, which no package registry here serves.
' It holds only the members that TorriVel calls, and it paints nothing of its own: the forms
' keep the look Windows Forms gives them.

Public Enum Primary
    BlueGrey800
    BlueGrey900
End Enum

Public Enum Accent
    DeepPurple400
End Enum

Public Enum TextShade
    WHITE
End Enum

Public Enum MouseState
    HOVER
End Enum

Public Class ColorScheme
    Public Sub New(primary As Primary, darkPrimary As Primary, lightPrimary As Primary, accent As Accent, textShade As TextShade)
    End Sub
End Class

Public Class MaterialSkinManager
    Public Enum Themes
        LIGHT
    End Enum

    Public Shared ReadOnly Property Instance As New MaterialSkinManager()
    Public Property Theme As Themes
    Public Property ColorScheme As ColorScheme

    Public Sub AddFormToManage(form As Controls.MaterialForm)
    End Sub
End Class
