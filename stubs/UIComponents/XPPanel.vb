' STAND-IN for the third-party UIComponents XPPanelGroup and XPPanel controls, which no registry
' here serves. It keeps only what GestioneMalattieForm uses: a scrolling group, and a panel that
' paints its caption band at the top over its own labels. No animation, images or collapsing.
Imports System.Drawing.Drawing2D

Namespace Global.UIComponents

    Public Enum CornerType
        None
        Highlight
    End Enum

    Public Enum XPPanelStyle
        Plain
    End Enum

    Public Enum XPPanelState
        Open
        Closed
    End Enum

    ''' <summary>Two colours of a gradient.</summary>
    Public Class GradientColor
        Public Property Start As Color = Color.White
        Public Property [End] As Color = Color.White
    End Class

    Public Class PanelColors
        Public Property Foreground As Color = SystemColors.ControlText
    End Class

    Public Class PanelImageItems
        Public Property ImageSet As Object
    End Class

    Public Class XPPanelGroup
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Public Property PanelGradient As New GradientColor

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XPPanel
        Inherits Panel

        Private Const CaptionHeight As Integer = 25

        Public Property Caption As String = ""
        Public Property CaptionCornerType As CornerType
        Public ReadOnly Property CaptionGradient As New GradientColor
        Public ReadOnly Property PanelGradient As New GradientColor
        Public Property CaptionGradientMode As LinearGradientMode
        Public Property PanelGradientMode As LinearGradientMode
        Public Property CaptionUnderline As Color
        Public Property HorzAlignment As StringAlignment
        Public Property VertAlignment As StringAlignment
        Public ReadOnly Property ImageItems As New PanelImageItems
        Public ReadOnly Property TextColors As New PanelColors
        Public ReadOnly Property TextHighlightColors As New PanelColors
        Public Property XPPanelStyle As XPPanelStyle
        Public Property PanelState As XPPanelState

        ' The height the panel has when open.
        Public Sub New(ByVal expandedHeight As Integer)
            Height = expandedHeight
            DoubleBuffered = True
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim body As New Rectangle(0, CaptionHeight, Width, Math.Max(1, Height - CaptionHeight))
            Using brush As New LinearGradientBrush(body, PanelGradient.Start, PanelGradient.End, PanelGradientMode)
                e.Graphics.FillRectangle(brush, body)
            End Using
            Dim band As New Rectangle(0, 0, Width, CaptionHeight)
            Using brush As New LinearGradientBrush(band, CaptionGradient.Start, CaptionGradient.End, CaptionGradientMode)
                e.Graphics.FillRectangle(brush, band)
            End Using
            Using format As New StringFormat() With {.Alignment = HorzAlignment, .LineAlignment = VertAlignment}
                Using text As New SolidBrush(TextColors.Foreground)
                    e.Graphics.DrawString(Caption, Font, text, New RectangleF(6, 0, Width - 12, CaptionHeight), format)
                End Using
            End Using
        End Sub
    End Class

End Namespace
