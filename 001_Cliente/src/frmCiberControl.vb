Imports System.ComponentModel
Imports System.IO.FileStream
Imports System.IO
Imports System.Data.OleDb

Partial Public Class frmCiberControl

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Function plTextoFiltro(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    Sub plMuestra_Tiempo_Y_Total(ByVal dtInicio As Date, ByVal DtFinal As Date)
        Dim ldblMonto, ldblMinutos As Decimal
        Dim lspnTiempo As TimeSpan
        lspnTiempo = DtFinal.Subtract(dtInicio).Duration
        ldblMonto = CDec(Int(lspnTiempo.TotalHours).ToString()) * vgPrecioHora
        ldblMinutos = CDec(lspnTiempo.Minutes.ToString())
        If ldblMinutos <= (5 + vgTolerancia) Then
            ldblMonto = ldblMonto + (vgPrecioHora / 3)
        ElseIf ldblMinutos > (5 + vgTolerancia) And ldblMinutos <= (35 + vgTolerancia) Then
            ldblMonto = ldblMonto + (vgPrecioHora / 2)
        ElseIf ldblMinutos > (35 + vgTolerancia) And ldblMinutos <= (45 + vgTolerancia) Then
            ldblMonto = ldblMonto + (vgPrecioHora / 2 + vgPrecioHora / 3)
        ElseIf ldblMinutos > (45 + vgTolerancia) Then
            ldblMonto = ldblMonto + vgPrecioHora
        End If

        'Horas
        lcdControl.SetText(Int(lspnTiempo.TotalHours).ToString().PadLeft(2, "0"c) & ";" & lspnTiempo.Minutes.ToString().PadLeft(2, "0"c) & ";" & lspnTiempo.Seconds.ToString().PadLeft(2, "0"c) & Format(CStr(ldblMonto), "Currency").PadLeft(10, " "))
        lcdControl.Text = Int(lspnTiempo.TotalHours).ToString().PadLeft(2, "0"c) & ";" & lspnTiempo.Minutes.ToString().PadLeft(2, "0"c) & ";" & lspnTiempo.Seconds.ToString().PadLeft(2, "0"c) & Format(CStr(ldblMonto), "Currency").PadLeft(10, " ")

    End Sub

    Public Sub Bloquea()
        'Mantiene bloqueado el Mouse,formulario siempre visible, mientras se espera a que el usuario
        'introduzca su clave
        On Error GoTo Errores
        'ARREGLO EL PROBLEMA DEL ALT TAB
        If vgMuestra Then
            If Not radDesbloquea.Checked Then
                Me.TopMost = True
                BloqueaMouse()

                txtUsuario.Enabled = True
                txtContraseña.Enabled = True
                btnIniciar.Enabled = True
                btnTerminar.Enabled = False
                vgBloqueada = True
            End If
        Else
            Me.TopMost = True
            BloqueaMouse()

            txtUsuario.Enabled = True
            txtContraseña.Enabled = True
            btnIniciar.Enabled = True
            btnTerminar.Enabled = False
            vgBloqueada = True
        End If

        Exit Sub
Errores:
        Desbloquea()
        MsgBox(Err.Number & ": " & Err.Description & vbCrLf & "Bloquea", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "CiberCafe 2k4")

    End Sub

    Public Sub Desbloquea()
        'Libera el cursor del mouse, permitiendo la introduccion de la clave para que el cliente pueda entrar

        On Error GoTo Errores
        'SE ESTABA DESPLEGANDO ESTA FORMA CADA QUE SE Cambiaba a otra seccion

        DesbloqueaMouse()

        Me.TopMost = False


        txtUsuario.Enabled = False
        txtContraseña.Enabled = False
        btnIniciar.Enabled = False
        btnTerminar.Enabled = True
        vgBloqueada = False

        Exit Sub
Errores:
        DesbloqueaMouse()
        MsgBox(Err.Number & ": " & Err.Description & vbCrLf & "Desbloquea", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "CiberCafe 2k4")

    End Sub

    Public Sub BloqueaMouse()
        'Crea un rectángulo virtual en toda la pantalla para restringir el movimiento del Mouse
        'Y obliga al usuario a introducir su clave primero "antes de ingresar"
        Dim r As New Drawing.Rectangle
        r = New Rectangle(Me.PointToScreen(New Point(Me.ClientRectangle.Location.X, Me.ClientRectangle.Location.Y)), Me.ClientSize)

        'coloca ese rectángulo en los límites del CursorClip
        Cursor.Clip = r
        blnAtrapado = True

    End Sub

    Public Sub DesbloqueaMouse()
        Dim r As Rectangle
        Cursor.Clip = r
        blnAtrapado = False
    End Sub


    Private Sub frmCiberControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '**********************************************************************************************************
        ' Inicializa todas las variables y recupera de el archivo, en que seccion proceder en caso que de
        ' un caso fatal, el sistema de computo abortara y necesitará reiniciar la aplicacion para recuperar
        ' estado de ultima sesión

        'INICIALIZA VALORES DE SALIDA EN LCD
        lcdControl.SetXCharsPerLine(18)
        lcdStatus.SetXCharsPerLine(18)

        lcdControl.SetBkColor(SystemColors.Control)
        lcdStatus.SetBkColor(SystemColors.Control)

        lcdControl.SetColor(SystemColors.InactiveCaption, SystemColors.ActiveCaption)
        lcdStatus.SetColor(SystemColors.InactiveCaption, SystemColors.ActiveCaption)

        lcdControl.Size = New Drawing.Size(288, 24)
        lcdStatus.Size = New Drawing.Size(288, 24)

        lcdControl.SetText("00;00;00     $0.00")
        lcdStatus.SetText("Bienvenido")
        lcdStatus.DoScroll(500, MatrixLib.ScrollDirection.Left)

        Me.Left = 0
        Me.Top = 0

        'RECUPERA EQUIPO O INSERTA UNO NUEVO CON EL NOMBRE DEL CPU EN EL SUBSISTEMA DE EQUIPOS
        dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sEquipo='" & vgNombre_Equipo & "'")
        'LO COMPARAMOS CON EL REGISTRO BRUTO QUE CONTIENE LOS CAMPOS
        If dtEquipos.Tables("equipos").Rows.Count <= 0 Then
            Registro = dtEquipos.Tables("equipos").NewRow
            Registro.Item("sEquipo") = vgNombre_Equipo
            Registro.Item("cEstado") = "L"
            Registro.Item("ID") = " "
            Registro.Item("cCambioEquipo") = " "
            Registro.Item("cCambio") = " "
            Registro.Item("sIP") = vgIP_Equipo
            Registro.Item("cConectado") = "1"
            Registro.Item("cOrden") = " "
            blnSesionActiva = False
            dtEquipos.Tables("equipos").Rows.Add(Registro)

            db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
        Else
            'RESCATA EQUIPO DEL SERVIDOR
            Registro = dtEquipos.Tables("equipos").Rows(0)
            Registro.BeginEdit()
            Registro.Item("sIP") = vgIP_Equipo
            Registro.Item("cConectado") = "1"

            If Registro.Item("cEstado") = "L" Then
                Registro.Item("ID") = " "
                blnSesionActiva = False
            Else
                blnSesionActiva = True
            End If

            Registro.EndEdit()
            db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
        End If

        dtEquipos.Dispose()

        Bloquea()

        ' EL SISTEMA SE SUSPENDIO POR COLAPSO FATAL, VERIFICAR SI AUN EXISTE LA FICHA
        If blnSesionActiva Then
            'verificar ultima sesion del cliente y si aún sigue activa
            dtBitacora = db_Bitacora.DevuelveDataSet("bitacora", "ID='" & plTextoFiltro(Registro.Item("ID")) & "'")
            If dtBitacora.Tables("bitacora").Rows.Count <= 0 Then
                Exit Sub
            Else
                'Obtiene la informacion de la tabla para repoblarla en las variables
                'necesarias para que la aplicacion permita ser recuperada
                Registro = dtBitacora.Tables("bitacora").Rows(0)
                vgInicio = Registro.Item("sInicio")
                vgFin = Registro.Item("sFin")
                vgUsuario = Registro.Item("sNick")
                vgStatus = Registro.Item("sStatus")
                vgID = Registro.Item("ID")
                lblInicio.Text = Registro.Item("sInicio")

                'RECUPERA INFORMACION DEL USUARIO RELACIONADO A LA SESION ACTIVA VIA LA TABLA DE BITACORE
                'EMPEZAMOS RECUPERANDO EL ID DEL USUARIO RELACIONADO A GRACIAS AL NICK DEL REGISTRO DE BITACORA RELACIONADO
                Registro = db_Usuario.DevuelveDataSet("usuarios", "nick='" & plTextoFiltro(vgUsuario) & "'").Tables("usuarios").Rows(0)
                'Recupera informacion pertinente al usuario relacionado

                'Hay una sesion activa pero ¿cual?
                txtUsuario.Text = vgUsuario.ToString
                txtContraseña.Text = Registro.Item("Contraseña")
                txtUsuario.Enabled = False
                txtContraseña.Enabled = False

                'Muestra información básica (Acumulado, Nombre, Monto a Pagar, etc)
                lblNombre.Text = Registro.Item("Nombre")
                lblAcumulado.Text = Registro.Item("Tiempo_Acumulado")
                lblDebe.Text = Registro.Item("debe")
                'Hay Servicio Cliente
                lcdStatus.SetText("Sesion Recuperada")

                dtBitacora.Dispose()

                'Libera la orden que ha recibido la pista salvaje!  (Limpia la orden)
                dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sequipo='" & vgNombre_Equipo & "'")
                Registro = dtEquipos.Tables("equipos").Rows(0)
                Registro.BeginEdit()
                Registro.Item("cOrden") = " "
                Registro.EndEdit()
                db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
                dtEquipos.Dispose()

                If vgStatus = "C" Then blnCobro = True

                Desbloquea()
            End If
        End If
    End Sub

    Private Sub btnIniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciar.Click
        If blnCobro Then Exit Sub
        Dim b As FileStream
        Dim s As StreamWriter
        vgUsuario = txtUsuario.Text.Trim

        If vgUsuario = "" Then
            lcdStatus.SetText("No escribio Usuario")
            txtUsuario.Focus()
            Exit Sub
        End If

        dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "nick='" & vgUsuario.Replace("'", "''") & "'")

        If dtUsuario.Tables("usuarios").Rows.Count <= 0 Then
            lcdStatus.SetText(vgUsuario & "no Existe")
            dtUsuario.Dispose()
            vgInicio = CDate("00:00:00")
            vgUsuario = ""
            vgID = ""
            txtUsuario.Focus()
        Else
            Registro = dtUsuario.Tables("usuarios").Rows(0)
            If Registro.Item("contraseña") = txtContraseña.Text.Trim Then
                'Sesion Iniciada Correctamente por lo tanto COBRA
                'Usuario y Password Correctos

                vgID = vgNombre_Equipo & "*" & vgFecha.ToString & "*" & TimeOfDay.ToLongTimeString.Substring(0, (TimeOfDay.ToLongTimeString.Length - 5))

                'Graba bitacora
                dtBitacora = db_Bitacora.DevuelveDataSet("bitacora", "")
                Registro = dtBitacora.Tables("bitacora").NewRow
                Registro.Item("sEquipo") = vgNombre_Equipo
                Registro.Item("ID") = vgID
                Registro.Item("sFecha") = vgFecha
                vgInicio = Date.Now
                Registro.Item("sInicio") = vgInicio.ToString
                Registro.Item("sFin") = "00:00"
                Registro.Item("nTotal") = 0
                Registro.Item("sStatus") = "A"
                Registro.Item("nDefinido") = 0
                Registro.Item("sNick") = vgUsuario
                dtBitacora.Tables("bitacora").Rows.Add(Registro)
                db_Bitacora.ActualizaDataSet(dtBitacora, "bitacora")
                dtBitacora.Dispose()

                Registro = dtUsuario.Tables("usuarios").Rows(0)

                'Muestra información basica
                lblNombre.Text = Registro.Item("Nombre")
                lblAcumulado.Text = Registro.Item("Tiempo_Acumulado")
                lblDebe.Text = Registro.Item("debe")
                lblInicio.Text = CType(vgInicio, String)


                txtUsuario.Enabled = False
                txtContraseña.Enabled = False

                dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sEquipo='" & vgNombre_Equipo & "'")
                If dtEquipos.Tables("equipos").Rows.Count <= 0 Then
                    lcdStatus.SetText("Error crítico 'Iniciar Tiempo'")
                    vgInicio = CDate("00:00:00")
                    vgUsuario = ""
                    vgID = ""
                    Desbloquea()
                    txtUsuario.Focus()
                    dtEquipos.Dispose()
                    dtUsuario.Dispose()
                    Exit Sub
                End If

                Registro = dtEquipos.Tables("equipos").Rows(0)
                Registro.BeginEdit()
                Registro.Item("ID") = vgID
                Registro.Item("cEstado") = "O"
                Registro.EndEdit()

                db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
                dtEquipos.Dispose()

                'Ajustes al inicio para poder activar maquina
                blnSesionActiva = True
                b = New FileStream(vgArchivoLog, FileMode.OpenOrCreate, FileAccess.Write, FileShare.ReadWrite)
                s = New StreamWriter(b)
                s.BaseStream.Seek(0, SeekOrigin.End)
                s.WriteLine("   ")
                s.WriteLine("   ")
                s.WriteLine("<<<")
                s.WriteLine("Inicio Sesión: " & vgUsuario)
                s.Close()
                b.Close()

                lcdStatus.SetText("Sesion Iniciada")
                Desbloquea()

            Else
                lcdStatus.SetText("Contraseña Incorrecta")
                dtUsuario.Dispose()
                vgInicio = CDate("00:00:00")
                vgUsuario = ""
                vgID = ""
                txtContraseña.Focus()
                Exit Sub
            End If
        End If

        dtUsuario.Dispose()
    End Sub

    Private Sub tmrTiempo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTiempo.Tick
        '****************************************************************************************
        ' FUNCION PRINCIPAL, EJECUTA INFORMACION ENCOLADA EN SUBSISTEMA RECIENTE 
        ' EL TIMER GENERA LA LLAMADA AL SERVIDOR PARA QUE SE PUEDEN TRANSFERIR LAS RECETAS
        ' LLAMA A LAS FUNCIONES ENCAPSULADAS PARA DAR SERVICIO A LAS LLAMADAS DEL SERVIDOR
        ' FORZOSA. LAS LLAMADAS PODRIAN ORIGINAR NUEVAS LLAMADAS FORZOSAS COMO SE PUEDE
        ' VER EN EL PROCESO DE SERVICIO DE CLIENES (2DO NIVEL).

        'CREACION DE VARIABLES PARA EL PROCESO
        Dim strOrden As String
        Dim b As FileStream
        Dim s As StreamWriter

        'VERIFICA ACTUALIZACION DEL EQUIPO
        dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sEquipo='" & vgNombre_Equipo & "'")
        If dtEquipos.Tables("equipos").Rows.Count > 0 Then
            'VERIFICA ORDENES
            strOrden = CStr(dtEquipos.Tables("equipos").Rows(0).Item("cOrden"))
        Else
            lcdControl.Location = New Point(8, 168)
            lcdStatus.Location = New Point(8, 192)
            PictureBox1.Location = New Point(8, 168)

            GroupBox1.Width = 308
            GroupBox1.Height = 223

            Me.Width = 324
            Me.Height = 264
            Me.Opacity = 1

            vgUsuario = ""
            vgID = ""
            vgInicio = New Date
            vgFin = New Date
            txtUsuario.Enabled = True
            txtContraseña.Enabled = True

            txtUsuario.Text = ""
            txtContraseña.Text = ""

            lblNombre.Text = ""
            lblDebe.Text = ""
            lblAcumulado.Text = ""
            lblInicio.Text = ""
            lcdControl.SetText("00;00;00     $0.00")
            lcdStatus.SetText("Bienvenido")

            btnIniciar.Enabled = True
            btnTerminar.Enabled = False

            blnSesionActiva = False
            blnCobro = False


            dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sEquipo='" & vgNombre_Equipo & "'")
            If dtEquipos.Tables("equipos").Rows.Count <= 0 Then
                Registro = dtEquipos.Tables("equipos").NewRow
                Registro.Item("sEquipo") = vgNombre_Equipo
                Registro.Item("cEstado") = "L"
                Registro.Item("ID") = " "
                Registro.Item("cCambioEquipo") = " "
                Registro.Item("cCambio") = " "
                Registro.Item("sIP") = vgIP_Equipo
                Registro.Item("cConectado") = "1"
                Registro.Item("cOrden") = " "
                blnSesionActiva = False

                dtEquipos.Tables("equipos").Rows.Add(Registro)
                db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
                Exit Sub
            End If
        End If
        ' SI ES SESSION ACTIVA ENCENDIDA
        If blnSesionActiva Then
            If blnCobro Then
                'Sesion Lista para Cobrar
                If (GroupBox1.Height <> 71) Then
                    lcdStatus.SetText("*** Gracias ***")

                    lcdControl.Location = New Point(8, 16)
                    lcdStatus.Location = New Point(8, 40)
                    PictureBox1.Location = New Point(8, 16)

                    GroupBox1.Width = 308
                    GroupBox1.Height = 71

                    Me.Width = 324
                    Me.Height = 112
                    Me.Opacity = 1
                End If
                'MATRIZ PARA ARREGLAR EL ESTADO
                plMuestra_Tiempo_Y_Total(db_Bitacora.DevuelveDataSet("bitacora", "ID='" & plTextoFiltro(vgID) & "'").Tables("bitacora").Rows(0).Item("sInicio"), db_Bitacora.DevuelveDataSet("bitacora", "ID='" & plTextoFiltro(vgID) & "'").Tables("bitacora").Rows(0).Item("sFin"))

                Bloquea()
                Registro = db_Equipos.DevuelveDataSet("equipos", "sEquipo='" & vgNombre_Equipo & "'").Tables("equipos").Rows(0)

                If Registro.Item("cEstado") = "L" Then
                    lcdControl.Location = New Point(8, 168)
                    lcdStatus.Location = New Point(8, 192)
                    PictureBox1.Location = New Point(8, 168)

                    GroupBox1.Width = 308
                    GroupBox1.Height = 223

                    Me.Width = 324
                    Me.Height = 264
                    Me.Opacity = 1

                    vgID = ""
                    vgInicio = New Date
                    vgFin = New Date
                    txtUsuario.Enabled = True
                    txtContraseña.Enabled = True

                    txtUsuario.Text = ""
                    txtContraseña.Text = ""

                    lblNombre.Text = ""
                    lblDebe.Text = ""
                    lblAcumulado.Text = ""
                    lblInicio.Text = ""
                    'IMPRIME VALORES EN LCD'S VIRTUALES
                    lcdControl.SetText("00;00;00     $0.00")
                    lcdStatus.SetText("Bienvenido")

                    btnIniciar.Enabled = True
                    btnTerminar.Enabled = False

                    blnSesionActiva = False
                    blnCobro = False

                    b = New FileStream(vgArchivoLog, FileMode.OpenOrCreate, FileAccess.Write, FileShare.ReadWrite)
                    s = New StreamWriter(b)
                    s.BaseStream.Seek(0, SeekOrigin.End)
                    s.WriteLine("Cerró Sesión: " & vgUsuario)
                    s.WriteLine(">>>")
                    s.WriteLine("   ")
                    s.WriteLine("   ")
                    s.Close()
                    b.Close()
                    vgUsuario = ""
                Else
                    'VERIFICA SI LA CUENTA FUE CANCELADA POR EL SERVIDOR (OFICINA) DE MANERA FORZOSA
                    ' YA QUE EL USUARIO ES INCAPAZ DE HACERLO, SOLO EL ADMINISTRADOR Y EL SERVIDOR PUEDEN
                    Registro = db_Equipos.DevuelveDataSet("bitacora", "ID='" & plTextoFiltro(vgID) & "'").Tables("bitacora").Rows(0)
                    If Registro.Item("sStatus") = "A" And blnCobro Then
                        lcdControl.Location = New Point(8, 168)
                        lcdStatus.Location = New Point(8, 192)
                        PictureBox1.Location = New Point(8, 168)

                        GroupBox1.Width = 308
                        GroupBox1.Height = 223

                        Me.Width = 324
                        Me.Height = 264
                        Me.Opacity = 1

                        lcdStatus.SetText("Se Cancelo Cobro")
                        'HUBO ORDEN DEL SERVIDOR "PARARSE" HAST ANUEVO AVISO
                        txtUsuario.Enabled = False
                        txtContraseña.Enabled = False
                        btnIniciar.Enabled = False
                        btnTerminar.Enabled = True
                        blnSesionActiva = True
                        blnCobro = False
                    End If
                End If
            Else
                'Hay servicio activo
                dtBitacora = db_Bitacora.DevuelveDataSet("bitacora", "ID='" & plTextoFiltro(vgID) & "'")

                If dtBitacora.Tables("bitacora").Rows.Count <= 0 Then
                    'DESBLOQUEA LOS MENSAJES Y RESCATA LOS DATOS POR EL OTRO LADO SIN HACER COBRO (FANTASMA)
                    dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sEquipo='" & vgNombre_Equipo & "'")
                    Registro = dtEquipos.Tables("equipos").Rows(0)
                    Registro.BeginEdit()
                    Registro.Item("ID") = " "
                    Registro.Item("cEstado") = "L"
                    Registro.Item("cOrden") = " "
                    Registro.EndEdit()
                    db_Equipos.ActualizaDataSet(dtEquipos, "equipos")

                    'RESCATA LOS DATOS POR EL OTRO LADO SIN HACER COBRO (FANTASMA)
                    lcdControl.Location = New Point(8, 168)
                    lcdStatus.Location = New Point(8, 192)
                    PictureBox1.Location = New Point(8, 168)

                    GroupBox1.Width = 308
                    GroupBox1.Height = 223

                    Me.Width = 324
                    Me.Height = 264
                    Me.Opacity = 1

                    vgUsuario = ""
                    vgID = ""
                    vgInicio = New Date
                    vgFin = New Date
                    txtUsuario.Enabled = True
                    txtContraseña.Enabled = True

                    txtUsuario.Text = ""
                    txtContraseña.Text = ""

                    lblNombre.Text = ""
                    lblDebe.Text = ""
                    lblAcumulado.Text = ""
                    lblInicio.Text = ""
                    lcdControl.SetText("00;00;00     $0.00")
                    lcdStatus.SetText("Bienvenido")

                    btnIniciar.Enabled = True
                    btnTerminar.Enabled = False

                    blnSesionActiva = False
                    blnCobro = False
                Else
                    plMuestra_Tiempo_Y_Total(dtBitacora.Tables("bitacora").Rows(0).Item("sInicio"), Now())

                End If

                dtBitacora.Dispose()
                If strOrden = "B" Then
                    'libera la orden que ha recibido la pista salvaje!
                    dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sequipo='" & vgNombre_Equipo & "'")
                    Registro = dtEquipos.Tables("equipos").Rows(0)
                    Registro.BeginEdit()
                    Registro.Item("cOrden") = " "
                    Registro.EndEdit()

                    db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
                    dtEquipos.Dispose()

                    'Inicia secuencia
                    lcdControl.Location = New Point(8, 168)
                    lcdStatus.Location = New Point(8, 192)
                    PictureBox1.Location = New Point(8, 168)

                    GroupBox1.Width = 308
                    GroupBox1.Height = 223

                    Me.Width = 324
                    Me.Height = 264
                    Me.Opacity = 1

                    vgUsuario = ""
                    vgID = ""
                    vgInicio = New Date
                    vgFin = New Date
                    txtUsuario.Enabled = True
                    txtContraseña.Enabled = True

                    txtUsuario.Text = ""
                    txtContraseña.Text = ""

                    lblNombre.Text = ""
                    lblDebe.Text = ""
                    lblAcumulado.Text = ""
                    lblInicio.Text = ""
                    lcdControl.SetText("00;00;00     $0.00")
                    lcdStatus.SetText("Bienvenido")

                    btnIniciar.Enabled = True
                    btnTerminar.Enabled = False

                    blnSesionActiva = False
                    blnCobro = False
                    dtEquipos.Dispose()
                End If
            End If
        Else
            'SI NO HAY SERVICIO, accede al servicio de pistas salvajes
            'Verifica que estas viniendo (aquí es donde se ajusta la pista salvaje)
            ' y llama a una funcion "enmascarada" que ejecuta el proceso deseado
            'ejecuta sesión
            If strOrden = "R" Then
                'libera la orden que ha recibido la pista salvaje!
                dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sequipo='" & vgNombre_Equipo & "'")
                Registro = dtEquipos.Tables("equipos").Rows(0)
                Registro.BeginEdit()
                Registro.Item("cOrden") = " "
                Registro.EndEdit()

                'busca la ultima sesion para el cliente, para re editar sus parámetros
                vgID = Registro.Item("id")
                vgInicio = db_Bitacora.DevuelveDataSet("bitacora", "ID='" & plTextoFiltro(vgID) & "'").Tables("bitacora").Rows(0).Item("sinicio")


                db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
                dtEquipos.Dispose()

                'Tiempo arrancado activamente

                lcdControl.Location = New Point(8, 168)
                lcdStatus.Location = New Point(8, 192)
                PictureBox1.Location = New Point(8, 168)

                GroupBox1.Width = 308
                GroupBox1.Height = 223

                Me.Width = 324
                Me.Height = 264
                Me.Opacity = 1

                'Sesion Recuperada
                lcdStatus.SetText("Sesion Recibida")

                vgUsuario = db_Bitacora.DevuelveDataSet("bitacora", "id='" & plTextoFiltro(vgID) & "'").Tables("bitacora").Rows(0).Item("snick")
                dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "nick='" & plTextoFiltro(vgUsuario) & "'")
                Registro = dtUsuario.Tables("usuarios").Rows(0)
                txtUsuario.Text = Registro.Item("nick")
                txtContraseña.Text = Registro.Item("CONTRASEÑA")
                lblNombre.Text = Registro.Item("nombre")
                lblDebe.Text = Registro.Item("debe")
                lblAcumulado.Text = Registro.Item("tiempo_acumulado")
                lblInicio.Text = vgInicio.ToString

                txtUsuario.Enabled = False
                txtContraseña.Enabled = False
                btnIniciar.Enabled = False
                btnTerminar.Enabled = True
                blnSesionActiva = True
                blnCobro = False
            ElseIf strOrden = "U" Then
                'ejecuta salida intrusiva

                'libera la orden que ha recibido la pista salvaje!
                dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sequipo='" & vgNombre_Equipo & "'")
                Registro = dtEquipos.Tables("equipos").Rows(0)
                Registro.BeginEdit()
                Registro.Item("cOrden") = " "
                Registro.EndEdit()
                db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
                dtEquipos.Dispose()

                'llama a la función que realiza el ingreso 
                txtUsuario.Text = "pg"
                dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "nick='" & "pg" & "'")
                Registro = dtUsuario.Tables("usuarios").Rows(0)
                txtContraseña.Text = Registro.Item("contraseña")
                dtUsuario.Dispose()

                'activa el proceso de inicio de sesion para poder ingresar sin tocar la maquina, solucion rapida al problema de abandono
                btnIniciar_Click(sender, e)
            Else
                Bloquea()
            End If
            If vgMuestra Then
                radBloquea.Visible = True
                radDesbloquea.Visible = True
                btnSalir.Visible = True
            Else
                radBloquea.Visible = False
                radDesbloquea.Visible = False
                btnSalir.Visible = False
            End If
        End If

    End Sub

    Private Sub btnTerminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTerminar.Click
        If blnCobro Then Exit Sub
        'Hacer Cobro de tiempo y ajustar tabla Bitacora
        dtBitacora = db_Bitacora.DevuelveDataSet("bitacora", "ID='" & plTextoFiltro(vgID) & "'")
        Registro = dtBitacora.Tables("bitacora").Rows(0)
        Registro.BeginEdit()
        Registro.Item("sStatus") = "C"
        Registro.Item("sFin") = Now

        vgFin = Registro.Item("sFin")
        Registro.Item("nTotal") = CDec(lcdControl.Text.Substring(9))

        Registro.EndEdit()

        db_Bitacora.ActualizaDataSet(dtBitacora, "bitacora")

        Bloquea()
        blnCobro = True
    End Sub

    Private Sub frmCiberControl_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        e.Cancel = True

        If blnCobro Then Exit Sub
        If Not blnSesionActiva Then Exit Sub

        If Me.Opacity = 1 Then
            Me.Opacity = 0.6
        Else
            Me.Opacity = 1
        End If

    End Sub

    Private Sub radDesbloquea_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radDesbloquea.CheckedChanged
        If radDesbloquea.Checked = True Then
            DesbloqueaMouse()
            Me.TopMost = False
            vgBloqueada = False
        End If
    End Sub

    Private Sub radBloquea_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radBloquea.CheckedChanged
        If radBloquea.Checked = True Then
            Me.TopMost = True
            BloqueaMouse()
            vgBloqueada = True
        End If

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Keyboard.UnhookKeyboard()
        ' End, not Application.Exit: Exit raises Closing, which this form always cancels.
        End
    End Sub

End Class
