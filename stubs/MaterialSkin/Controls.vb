' Stand-in for the MaterialSkin controls: each is the plain Windows Forms control it stands for,
' with the skin's extra properties kept and not drawn.

Namespace Controls
    Public Class MaterialForm
        Inherits Form
    End Class

    Public Class MaterialLabel
        Inherits Label
        Public Property Depth As Integer
        Public Property MouseState As MouseState
    End Class

    ''' <summary>
    ''' This stub is itself a TextBox, while MaterialSkin's field is a Control that hosts an inner
    ''' TextBox, so members used here come straight from TextBox.
    ''' </summary>
    Public Class MaterialSingleLineTextField
        Inherits TextBox
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property Hint As String
    End Class

    Public Class MaterialFlatButton
        Inherits Button
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property Icon As Image
        Public Property Primary As Boolean
    End Class

    Public Class MaterialDivider
        Inherits Control
        Public Property Depth As Integer
        Public Property MouseState As MouseState

        Public Sub New()
            ' The designer gives it a half-transparent line colour.
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
    End Class

    Public Class MaterialCheckBox
        Inherits CheckBox
        Public Property Depth As Integer
        Public Property MouseState As MouseState
        Public Property MouseLocation As Point
        Public Property Ripple As Boolean
    End Class

    Public Class MaterialContextMenuStrip
        Inherits ContextMenuStrip
        Public Property Depth As Integer
        Public Property MouseState As MouseState
    End Class

    Public Class MaterialProgressBar
        Inherits ProgressBar
        Public Property Depth As Integer
        Public Property MouseState As MouseState
    End Class
End Namespace
