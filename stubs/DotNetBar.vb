' Stand-in for DevComponents.DotNetBar, which no registry here serves: plain WinForms controls with
' only the members that FrmMain.Designer.vb sets. The colour scheme and style settings are kept but
' not drawn.

Namespace DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        Office2007
    End Enum

    Public Enum eColorSchemePart
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eButtonColor
        OrangeWithBackground
    End Enum

    ''' <summary>A colour of a panel's style, taken from a part of the colour scheme.</summary>
    Public Class StyleColor
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>The style settings of a PanelEx.</summary>
    Public Class PanelStyle
        Public Property Alignment As StringAlignment
        Public Property Border As eBorderType
        Public Property GradientAngle As Integer
        Public ReadOnly Property BackColor1 As New StyleColor
        Public ReadOnly Property BackColor2 As New StyleColor
        Public ReadOnly Property BorderColor As New StyleColor
        Public ReadOnly Property ForeColor As New StyleColor
    End Class

    ''' <summary>A panel that holds and shows its child controls.</summary>
    Public Class PanelEx
        Inherits Panel

        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New PanelStyle
    End Class

    ''' <summary>A push button that raises Click.</summary>
    Public Class ButtonX
        Inherits Button

        Public Property ColorTable As eButtonColor
    End Class

    ''' <summary>
    ''' A caption that draws its text aligned by TextAlignment. It is not a Label, so code that walks
    ''' a panel's Labels does not meet it.
    ''' </summary>
    Public Class LabelX
        Inherits Control

        Public Property TextAlignment As StringAlignment

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using format As New StringFormat
                format.Alignment = TextAlignment
                format.LineAlignment = StringAlignment.Center
                If RightToLeft = RightToLeft.Yes Then format.FormatFlags = StringFormatFlags.DirectionRightToLeft
                Using brush As New SolidBrush(ForeColor)
                    e.Graphics.DrawString(Text, Font, brush, ClientRectangle, format)
                End Using
            End Using
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A check box that raises CheckedChanged.</summary>
    Public Class CheckBoxX
        Inherits CheckBox
    End Class

    ''' <summary>The border settings of a TextBoxX.</summary>
    Public Class TextBoxBorder
        Public Property [Class] As String
    End Class

    ''' <summary>A text box that raises KeyDown.</summary>
    Public Class TextBoxX
        Inherits TextBox

        Public ReadOnly Property Border As New TextBoxBorder
    End Class

End Namespace
