''' <summary>
''' Starts the client by loading registry settings, connecting, reading the first parameters row
''' into globals, recording machine details and a per-day log path, then hooking the keyboard and
''' running the main form.
''' </summary>
Module Modulo_Main

    <STAThread()> _
    Public Sub Main()
        Dim db As DataSet
        Dim fila As DataRow

        Application.EnableVisualStyles()
        Application.DoEvents()

        ' GetSetting falls back to an empty string, or "False" for Muestra, when a value is
        ' missing.
        vgServidor = GetSetting("CiberControl 2k5", "Configuración", "Host", "")
        vgDataBase = "CiberControl_2k5"
        vgLogin = GetSetting("CiberControl 2k5", "Configuración", "Login", "")
        vgPassword = GetSetting("CiberControl 2k5", "Configuración", "Password", "")
        vgMuestra = CBool(GetSetting("CiberControl 2k5", "Configuración", "Muestra", "False"))

        ' Must run before the parameters query below.
        Conecta()

        db = db_Parametros.DevuelveDataSet("parametros", "")
        ' Throws if the parameters table has no rows.
        fila = db.Tables("parametros").Rows(0)

        vgPrecioHora = db.Tables("parametros").Rows(0).Item("nPrecio")
        vgTolerancia = db.Tables("parametros").Rows(0).Item("nTolerancia")
        vgNombre_Equipo = System.Windows.Forms.SystemInformation.ComputerName.Trim
        vgIP_Equipo = GetLocalHostIP()
        vgFecha = Today.ToShortDateString.ToString
        ' Slashes become dashes so the short date can sit in a file name.
        vgArchivoLog = Application.StartupPath & "\" & vgNombre_Equipo & " " & _
            Today().ToShortDateString().Replace("/", "-") & ".2k4"

        db.Dispose()

        Keyboard.HookKeyboard()

        'Desactivar ActiveDesktop y Verifica que el Protector este Desactivado.
        SetScreenSaverState(False, False)

        ' Blocks until the main form closes.
        Application.Run(New frmCiberControl)
    End Sub

End Module
