' Stand-in for mkccontrols' mkc_Button, the image-and-text button on the forms (no registry serves it).
' A user control that draws its image, its text and a frame, lights up under the mouse and raises Click.
Namespace mkccontrols.windows.forms.control

    Public Class mkc_Button
        Inherits UserControl

        Private vlEncima As Boolean
        ' The text is measured and drawn with the same flags, so it fits the place measured for it.
        Private Const Formato As TextFormatFlags = TextFormatFlags.WordBreak Or TextFormatFlags.HorizontalCenter

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property BorderColor() As Color = SystemColors.Highlight
        Public Property HighlightBackgroundColor() As Color = SystemColors.ControlLight
        Public Property ButtonFont() As Font = SystemFonts.DefaultFont
        Public Property ButtonForeColor() As Color = SystemColors.ControlText
        Public Property ButtonImage() As Image
        Public Property ButtonImageAlignment() As ContentAlignment = ContentAlignment.TopCenter
        Public Property ButtonShowShadow() As Boolean
        Public Property ButtonText() As String = ""
        Public Property ButtonTextAlignment() As ContentAlignment = ContentAlignment.BottomCenter
        ''' <summary>A colour of ButtonImage drawn as transparent; Color.Empty keeps every colour.</summary>
        Public Property ButtonTransparentColor() As Color = Color.Empty

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            vlEncima = True
            Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            vlEncima = False
            Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            Invalidate()
            MyBase.OnEnabledChanged(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim area As Rectangle = ClientRectangle
            e.Graphics.Clear(If(vlEncima AndAlso Enabled, HighlightBackgroundColor, BackColor))
            If ButtonImage IsNot Nothing Then
                Dim imagen As New Bitmap(ButtonImage)
                If Not ButtonTransparentColor.IsEmpty Then imagen.MakeTransparent(ButtonTransparentColor)
                Dim lugar As Point = Coloca(area, imagen.Size, ButtonImageAlignment)
                If Enabled Then
                    e.Graphics.DrawImage(imagen, lugar)
                Else
                    ControlPaint.DrawImageDisabled(e.Graphics, imagen, lugar.X, lugar.Y, BackColor)
                End If
                imagen.Dispose()
            End If
            Dim tamaño As Size = TextRenderer.MeasureText(ButtonText, ButtonFont, area.Size, Formato)
            Dim texto As New Rectangle(Coloca(area, tamaño, ButtonTextAlignment), tamaño)
            If ButtonShowShadow AndAlso Enabled Then
                texto.Offset(1, 1)
                TextRenderer.DrawText(e.Graphics, ButtonText, ButtonFont, texto, SystemColors.ControlDark, Formato)
                texto.Offset(-1, -1)
            End If
            TextRenderer.DrawText(e.Graphics, ButtonText, ButtonFont, texto, If(Enabled, ButtonForeColor, SystemColors.GrayText), Formato)
            If vlEncima AndAlso Enabled Then
                Using marco As New Pen(BorderColor)
                    e.Graphics.DrawRectangle(marco, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub

        ''' <summary>Where a piece of the given size goes inside area for the alignment.</summary>
        Private Shared Function Coloca(ByVal area As Rectangle, ByVal tamaño As Size, ByVal alineacion As ContentAlignment) As Point
            Dim x As Integer = area.Left
            Dim y As Integer = area.Top
            Select Case alineacion
                Case ContentAlignment.TopCenter, ContentAlignment.MiddleCenter, ContentAlignment.BottomCenter
                    x = area.Left + (area.Width - tamaño.Width) \ 2
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight
                    x = area.Right - tamaño.Width
            End Select
            Select Case alineacion
                Case ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight
                    y = area.Top + (area.Height - tamaño.Height) \ 2
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight
                    y = area.Bottom - tamaño.Height
            End Select
            Return New Point(x, y)
        End Function

    End Class

End Namespace
