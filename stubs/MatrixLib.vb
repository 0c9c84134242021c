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
        Private Const Escala As Integer = 4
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

        ''' <summary>Shows the text: renders it once, Escala times finer than the dots, for OnPaint to sample.</summary>
        Public Sub SetText(ByVal texto As String)
            Dim mapa As New Bitmap(Math.Max(1, texto.Length) * Columnas * Escala, Renglones * Escala)
            Using g As Graphics = Graphics.FromImage(mapa), letra As New Font(FontFamily.GenericMonospace, 9 * Escala, FontStyle.Bold, GraphicsUnit.Pixel)
                g.Clear(Color.Black)
                For i As Integer = 0 To texto.Length - 1
                    g.DrawString(texto(i), letra, Brushes.White, (i * Columnas - 1) * Escala, -Escala)
                Next
            End Using
            If vlPuntos IsNot Nothing Then vlPuntos.Dispose()
            vlPuntos = mapa
            vlDesplazamiento = 0
            MyBase.Text = texto
            Invalidate()
        End Sub

        ''' <summary>Moves the text every intervalo milliseconds in the given direction; None stops it.</summary>
        Public Sub DoScroll(ByVal intervalo As Integer, ByVal sentido As ScrollDirection)
            Direction = sentido
            tmrScroll.Interval = Math.Max(1, intervalo)
            tmrScroll.Enabled = sentido <> ScrollDirection.None
        End Sub

        ''' <summary>Dot columns in one round of scrolling: the text and a blank line after it.</summary>
        Private ReadOnly Property Vuelta() As Integer
            Get
                Return vlPuntos.Width \ Escala + vlCaracteres * Columnas
            End Get
        End Property

        Private Sub tmrScroll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrScroll.Tick
            Select Case Direction
                Case ScrollDirection.Left : vlDesplazamiento += Columnas
                Case ScrollDirection.smLeft : vlDesplazamiento += 1
                Case ScrollDirection.smRight : vlDesplazamiento -= 1
            End Select
            vlDesplazamiento = ((vlDesplazamiento Mod Vuelta) + Vuelta) Mod Vuelta
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            Dim lado As Single = Math.Min(CSng(Width) / (vlCaracteres * Columnas), CSng(Height) / Renglones)
            Using apagado As New SolidBrush(vlApagado), encendido As New SolidBrush(vlEncendido)
                For x As Integer = 0 To vlCaracteres * Columnas - 1
                    ' Scrolling text leaves by one side and comes back in by the other.
                    Dim columna As Integer = (x + vlDesplazamiento) Mod Vuelta
                    For y As Integer = 0 To Renglones - 1
                        Dim luz As Boolean = columna * Escala < vlPuntos.Width AndAlso vlPuntos.GetPixel(columna * Escala + Escala \ 2, y * Escala + Escala \ 2).G > 127
                        e.Graphics.FillRectangle(If(luz, encendido, apagado), x * lado, y * lado, lado * 0.8F, lado * 0.8F)
                    Next
                Next
            End Using
        End Sub

    End Class

End Namespace
