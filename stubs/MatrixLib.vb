' Stand-in for MatrixLib, the LED-matrix text display on the forms (no registry serves it).
' It draws its text as a grid of dots, lit in the "on" colour, and scrolls it when asked.
Namespace MatrixLib

    Public Enum ScrollDirection
        None
        Left
        smLeft
        smRight
    End Enum

    Public Class MatrixControl
        Inherits UserControl

        ' Each character takes 6 dot columns (5 and a gap) and the line 8 dot rows.
        Private Const Columnas As Integer = 6
        Private Const Renglones As Integer = 8
        Private vlCaracteres As Integer = 18
        Private vlApagado As Color = SystemColors.InactiveCaption
        Private vlEncendido As Color = SystemColors.ActiveCaption
        Private vlPuntos As Bitmap
        Private vlDesplazamiento As Integer
        Private WithEvents tmrScroll As New Timer()

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
            SetText("")
        End Sub

        Public Property Direction() As ScrollDirection

        Public Sub SetXCharsPerLine(ByVal caracteres As Integer)
            vlCaracteres = Math.Max(1, caracteres)
            Invalidate()
        End Sub

        Public Sub SetBkColor(ByVal color As Color)
            BackColor = color
        End Sub

        Public Sub SetColor(ByVal apagado As Color, ByVal encendido As Color)
            vlApagado = apagado
            vlEncendido = encendido
            Invalidate()
        End Sub

        ''' <summary>Renders the text once into a one-bit dot map that OnPaint lights up.</summary>
        Public Sub SetText(ByVal texto As String)
            Dim ancho As Integer = Math.Max(1, texto.Length) * Columnas
            Dim mapa As New Bitmap(ancho, Renglones)
            Using g As Graphics = Graphics.FromImage(mapa), letra As New Font(FontFamily.GenericMonospace, 7, GraphicsUnit.Pixel)
                g.Clear(Color.Black)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
                For i As Integer = 0 To texto.Length - 1
                    g.DrawString(texto(i), letra, Brushes.White, i * Columnas - 1, 0)
                Next
            End Using
            If vlPuntos IsNot Nothing Then vlPuntos.Dispose()
            vlPuntos = mapa
            vlDesplazamiento = 0
            Invalidate()
        End Sub

        ''' <summary>Moves the text every intervalo milliseconds in the given direction; None stops it.</summary>
        Public Sub DoScroll(ByVal intervalo As Integer, ByVal sentido As ScrollDirection)
            Direction = sentido
            tmrScroll.Interval = Math.Max(1, intervalo)
            tmrScroll.Enabled = sentido <> ScrollDirection.None
        End Sub

        Private Sub tmrScroll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrScroll.Tick
            Dim vuelta As Integer = vlPuntos.Width + vlCaracteres * Columnas
            Select Case Direction
                Case ScrollDirection.Left : vlDesplazamiento += Columnas
                Case ScrollDirection.smLeft : vlDesplazamiento += 1
                Case ScrollDirection.smRight : vlDesplazamiento -= 1
            End Select
            vlDesplazamiento = ((vlDesplazamiento Mod vuelta) + vuelta) Mod vuelta
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            Dim lado As Single = Math.Min(CSng(Width) / (vlCaracteres * Columnas), CSng(Height) / Renglones)
            Dim vuelta As Integer = vlPuntos.Width + vlCaracteres * Columnas
            Using apagado As New SolidBrush(vlApagado), encendido As New SolidBrush(vlEncendido)
                For x As Integer = 0 To vlCaracteres * Columnas - 1
                    ' Scrolling text leaves by one side and comes back in by the other.
                    Dim columna As Integer = (x + vlDesplazamiento) Mod vuelta
                    For y As Integer = 0 To Renglones - 1
                        Dim luz As Boolean = columna < vlPuntos.Width AndAlso vlPuntos.GetPixel(columna, y).G > 127
                        e.Graphics.FillEllipse(If(luz, encendido, apagado), x * lado, y * lado, lado * 0.8F, lado * 0.8F)
                    Next
                Next
            End Using
        End Sub

    End Class

End Namespace
