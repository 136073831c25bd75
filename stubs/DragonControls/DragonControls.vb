' Stand-in for the DragonControls control library, which no registry serves: each control is the
' matching Windows Forms control, with the designer's appearance settings kept as plain properties.

''' <summary>A drop-down list of its items.</summary>
Public Class dragonCB
    Inherits ComboBox

    Public Property AutoEllipses As Boolean
    Public Property ColorBorderDark As Color
    Public Property ColorBorderLight As Color
    Public Property ToolTip As String = ""

    Public Sub New()
        DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    Public WriteOnly Property ListItems As String()
        Set(ByVal value As String())
            Items.Clear()
            Items.AddRange(value)
        End Set
    End Property
End Class

''' <summary>
''' A horizontal slider: Scroll while it moves, with Value already at the new place, and EndScroll
''' once when it is released.
''' </summary>
Public Class dragonHSB
    Inherits HScrollBar

    Public Shadows Event Scroll()
    Public Event EndScroll()

    Public Property CursorPosition As Integer
    Public Property CursorValue As Integer
    Public Property HasFocus As Boolean
    Public Property ToolTip As String = ""

    ''' <summary>
    ''' A scroll bar's thumb stops at Maximum - LargeChange + 1; the range is widened so that the
    ''' thumb reaches Maximum itself.
    ''' </summary>
    Public Shadows Property Maximum As Integer
        Get
            Return MyBase.Maximum - LargeChange + 1
        End Get
        Set(ByVal value As Integer)
            MyBase.Maximum = value + LargeChange - 1
        End Set
    End Property

    Protected Overrides Sub OnScroll(ByVal se As ScrollEventArgs)
        MyBase.OnScroll(se)
        If se.Type = ScrollEventType.EndScroll Then
            RaiseEvent EndScroll()
        Else
            Value = se.NewValue
            RaiseEvent Scroll()
        End If
    End Sub
End Class

''' <summary>A label.</summary>
Public Class dragonLabel
    Inherits Label

    Public Enum BorderStyleEnum
        none
    End Enum

    Public Shadows Property BorderStyle As BorderStyleEnum
    Public Property ColorGradientDark As Color
    Public Property ColorGradientLight As Color
    Public Property HorizontalGradient As Boolean
    Public Property ShadeWhenClicked As Boolean
    Public Property SmoothText As Boolean
    Public Property ToolTip As String = ""
End Class

''' <summary>A group box with its caption.</summary>
Public Class dragonGRP
    Inherits GroupBox

    Public Property AllowColorChange As Boolean
    Public Property CaptionColor As Color
    Public Property CaptionHeight As Integer
    Public Property Detachable As Boolean
    Public Property MoveParentWithHeaderDrag As Boolean
    Public Property ShowCaption As Boolean = True
    Public Property ShowCloseButton As Boolean
    Public Property TextAlign As ContentAlignment
End Class
