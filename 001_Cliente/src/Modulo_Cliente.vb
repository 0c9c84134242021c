Option Strict Off
Option Explicit On
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The Cliente's own state and the machine services its Main calls.
''' </summary>
Module Modulo_Cliente

    Public vgArchivoLog As String
    ''' <summary>A customer's session runs on this machine.</summary>
    Public blnSesionActiva As Boolean
    ''' <summary>The session has ended and waits for the Monitor to charge it.</summary>
    Public blnCobro As Boolean
    ''' <summary>The cursor is held inside the window.</summary>
    Public blnAtrapado As Boolean
    ''' <summary>Shows the lock, unlock and exit controls (setting "Muestra").</summary>
    Public vgMuestra As Boolean

    Private Const SPI_SETSCREENSAVEACTIVE As Integer = 17
    Private Const SPIF_UPDATEINIFILE As Integer = 1
    Private Const SPIF_SENDWININICHANGE As Integer = 2

    Private Declare Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfoA" (ByVal uAction As Integer, ByVal uParam As Integer, ByVal lpvParam As IntPtr, ByVal fuWinIni As Integer) As Integer

    ''' <summary>This machine's IPv4 address as text.</summary>
    Public Function GetLocalHostIP() As String
        For Each vlDireccion As IPAddress In Dns.GetHostEntry(Dns.GetHostName()).AddressList
            If vlDireccion.AddressFamily = AddressFamily.InterNetwork Then Return vlDireccion.ToString()
        Next
        Return ""
    End Function

    ''' <summary>Turns the screen saver on or off; prtPerfil also writes the change to the user's profile.</summary>
    Public Sub SetScreenSaverState(ByVal prtActivo As Boolean, ByVal prtPerfil As Boolean)
        SystemParametersInfo(SPI_SETSCREENSAVEACTIVE, If(prtActivo, 1, 0), IntPtr.Zero, If(prtPerfil, SPIF_UPDATEINIFILE Or SPIF_SENDWININICHANGE, 0))
    End Sub

End Module
