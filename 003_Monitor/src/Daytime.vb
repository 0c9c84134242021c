Option Strict Off
Option Explicit On
Imports System.Globalization
Imports System.Net.Sockets
Imports System.Runtime.InteropServices

''' <summary>
''' Sets this machine's clock from a daytime server (RFC 867: TCP port 13, one line of text).
''' </summary>
Module Daytime

    <StructLayout(LayoutKind.Sequential)> _
    Private Structure SYSTEMTIME
        Public wYear, wMonth, wDayOfWeek, wDay, wHour, wMinute, wSecond, wMilliseconds As Short
    End Structure

    Private Declare Function SetSystemTime Lib "kernel32" (ByRef lpSystemTime As SYSTEMTIME) As Integer

    ''' <summary>
    ''' Reads NIST's line "JJJJJ YY-MM-DD HH:MM:SS TT L H msADV UTC(NIST) OTM" from the server named
    ''' by the setting "Daytime" (time.nist.gov when absent) and returns it as a UTC date. When no
    ''' server answers, this machine's own UTC time comes back.
    ''' </summary>
    Public Function GetTime() As Date
        Dim vlServidor As String = GetSetting("CiberControl 2k5", "Configuración", "Daytime", "time.nist.gov")
        Try
            Using vlCliente As New TcpClient()
                If Not vlCliente.ConnectAsync(vlServidor, 13).Wait(3000) Then Return Date.UtcNow
                vlCliente.ReceiveTimeout = 3000
                Dim vlLinea As String = New IO.StreamReader(vlCliente.GetStream(), Text.Encoding.ASCII).ReadToEnd()
                Dim vlCampos() As String = vlLinea.Split(New Char() {" "c, ControlChars.Lf, ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
                Return Date.ParseExact(vlCampos(1) & " " & vlCampos(2), "yy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture, _
                                       DateTimeStyles.AssumeUniversal Or DateTimeStyles.AdjustToUniversal)
            End Using
        Catch ex As Exception
            Return Date.UtcNow
        End Try
    End Function

    ''' <summary>Sets the machine's clock to a UTC date through kernel32's SetSystemTime.</summary>
    Public Sub SetWindowsClock(ByVal prtFecha As Date)
        Dim vlHora As New SYSTEMTIME
        vlHora.wYear = prtFecha.Year
        vlHora.wMonth = prtFecha.Month
        vlHora.wDayOfWeek = prtFecha.DayOfWeek
        vlHora.wDay = prtFecha.Day
        vlHora.wHour = prtFecha.Hour
        vlHora.wMinute = prtFecha.Minute
        vlHora.wSecond = prtFecha.Second
        vlHora.wMilliseconds = prtFecha.Millisecond
        SetSystemTime(vlHora)
    End Sub

End Module
