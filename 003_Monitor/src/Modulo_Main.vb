''' <summary>
''' Starts the program by reading the host, login and password from the saved settings and
''' connecting to the fixed database. It then loads the hourly price and tolerance from the first
''' parametros row, records the computer name and today's date, and runs frmMonitor as the main
''' form.
''' </summary>
Module Modulo_Main

    Sub Main()
        Application.EnableVisualStyles()
        Application.DoEvents()

        vgServidor = GetSetting("CiberControl 2k5", "Configuración", "Host", "")
        vgDataBase = "CiberControl_2k5"
        vgLogin = GetSetting("CiberControl 2k5", "Configuración", "Login", "")
        vgPassword = GetSetting("CiberControl 2k5", "Configuración", "Password", "")

        ' Conecta ends the application when the connection fails, so the lines below run only with
        ' an open connection.
        Conecta()
        Dim dsParametros As DataSet = db_Parametros.DevuelveDataSet("parametros")
        ' If parametros has no rows, Item(0) raises an error before the form opens.
        Dim prow As DataRow = dsParametros.Tables("parametros").Rows.Item(0)
        vgPrecioHora = CDec(dsParametros.Tables("parametros").Rows(0).Item("nPrecio"))
        vgTolerancia = CDec(dsParametros.Tables("parametros").Rows(0).Item("nTolerancia"))

        vgNombre_Equipo = SystemInformation.ComputerName.Trim
        vgFecha = Date.Today.ToShortDateString.ToString
        dsParametros.Dispose()

        Daytime.SetWindowsClock(Daytime.GetTime())

        Application.Run(New frmMonitor)
    End Sub

End Module
