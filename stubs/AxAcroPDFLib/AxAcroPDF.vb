' STAND-IN for Adobe Reader's ActiveX control (AxAcroPDFLib.AxAcroPDF), which no registry here
' serves and which needs COM. It renders nothing: it shows the path of the PDF it was given.
Namespace Global.AxAcroPDFLib

    Public Class AxAcroPDF
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private m_src As String = ""

        Public Property OcxState As AxHost.State

        ' The file the viewer displays.
        Public Property src As String
            Get
                Return m_src
            End Get
            Set(ByVal value As String)
                m_src = value
                Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, m_src, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
