' Stand-in for the DevComponents DotNetBar controls: each one is the Windows Forms control it
' resembles, and the designer-only properties simply keep the value they are given.
Namespace DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        Office2000 = 0
        OfficeXP = 1
        StyleManagerControlled = 8
        Metro = 9
    End Enum

    Public Enum eBorderSide
        None = 0
    End Enum

    Public Enum eCornerType
        Square = 1
        Rounded = 2
    End Enum

    Public Enum eColorSchemePart
        None = 0
        TabItemText = 1
    End Enum

    Public Enum eCircularProgressType
        Line = 0
        Dot = 1
        Donut = 2
    End Enum

    Public Enum eButtonColor
        OrangeWithBackground = 0
    End Enum

    Public Enum eHotTrackingStyle
        Image = 0
    End Enum

    Public Class ColorEx
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>
    ''' The look of a panel or of a control's background.
    ''' </summary>
    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property Alignment As StringAlignment
        Public Property BackColor1 As New ColorEx
        Public Property BackColor2 As New ColorEx
        Public Property BorderColor As New ColorEx
        Public Property ForeColor As New ColorEx
        Public Property BackgroundImage As Image
        Public Property BorderSide As eBorderSide
        Public Property BorderWidth As Integer
        Public Property Font As Font
        Public Property GradientAngle As Integer
        Public Property WordWrap As Boolean
    End Class

    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle
    End Class

    Public Class ButtonX
        Inherits Button
        Public Property ColorTable As eButtonColor
        Public Property FadeEffect As Boolean
        Public Property FocusCuesEnabled As Boolean
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property HoverImage As Image
        Public Property Style As eDotNetBarStyle
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>
    ''' A 0 to 100 slider. As on a track bar, a value outside its range is refused.
    ''' </summary>
    Public Class Slider
        Inherits TrackBar

        Public Sub New()
            Me.Maximum = 100
            Me.TickStyle = TickStyle.None
        End Sub

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property FocusCuesEnabled As Boolean
        Public Property LabelVisible As Boolean
        Public Property Style As eDotNetBarStyle
    End Class

    ''' <summary>
    ''' A progress bar whose value, set outside its range, stays at the nearest end: mainform sets
    ''' the value before it sets the maximum for the new media.
    ''' </summary>
    Public Class ProgressBarX
        Inherits ProgressBar

        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(ByVal value As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property ChunkColor As Color
        Public Property ChunkColor2 As Color
        Public Property ChunkGradientAngle As Integer
        Public Property FocusCuesEnabled As Boolean
        Public Shadows Property Style As eDotNetBarStyle
    End Class

    ''' <summary>
    ''' A loading wheel that keeps a 0 to 100 value and raises ValueChanged when it changes.
    ''' </summary>
    Public Class CircularProgress
        Inherits Control

        Private progressValue As Integer

        Public Event ValueChanged(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property Value As Integer
            Get
                Return progressValue
            End Get
            Set(ByVal value As Integer)
                value = Math.Max(0, Math.Min(100, value))
                If value <> progressValue Then
                    progressValue = value
                    Invalidate()
                    RaiseEvent ValueChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property FocusCuesEnabled As Boolean
        Public Property PieBorderDark As Color
        Public Property PieBorderLight As Color
        Public Property ProgressBarType As eCircularProgressType
        Public Property ProgressColor As Color
        Public Property SpokeBorderDark As Color
        Public Property SpokeBorderLight As Color
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Using pen As New Pen(ProgressColor, 2)
                ' Draws a single arc clockwise from the top, progressValue * 3.6 degrees long, so
                ' 25 gives 90 degrees. ProgressBarType and the pie and spoke colors are not used
                ' in this stub, unlike DotNetBar, which draws the line, dot or donut style chosen.
                e.Graphics.DrawArc(pen, 1, 1, Width - 3, Height - 3, -90, CSng(progressValue * 3.6))
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' A combo box whose owner-drawn list shows each item's text.
    ''' </summary>
    Public Class ComboBoxEx
        Inherits ComboBox

        Public Property FocusCuesEnabled As Boolean
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' The text is only kept and never drawn in this stub, unlike DotNetBar, which shows it
        ''' while the box is empty.
        ''' </summary>
        Public Property WatermarkText As String

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter)
            End If
            MyBase.OnDrawItem(e)
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors

    Public Class ComboItem
        Public Property Text As String
        Public Property FontSize As Single
        Public Property Image As Image
        Public Property TextAlignment As StringAlignment
        Public Property TextLineAlignment As StringAlignment

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
