' Runs a monitoring screen for up to four rental machines. It reads three tables: equipos for each
' machine's connection and state, bitacora for the open session, and usuarios for the customer.
' AgregaEquipos builds the list and plActualizaEquipos recolours it on each timer tick: icon 0 is
' a connected machine not in use, 1 is occupied, 2 is occupied with session status C, and 3 is
' disconnected. Selecting a machine runs plTraeDatosUsuario, which loads vgID and the session
' times, and then plMenus, which enables only the actions that fit the icon. plCobra,
' plCancelaCobro, btnPG_Click and the Cambio pair then write status letters back to the tables,
' finding rows by vgID or by machine name.
Imports System.ComponentModel

Public Class frmMonitor

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Declaraciones"
    ''' <summary>
    ''' vlX, vlY and vlButton hold the position and button of the last press on lvwCambio, because
    ''' DoubleClick carries no coordinates and lvwCambio_DoubleClick reads them from here.
    ''' </summary>
    Private vlX As Integer
    Private vlY As Integer
    Private vlButton As System.Windows.Forms.MouseButtons
    ''' <summary>
    ''' Holds "Cambio" from the moment Cambio opens the move list until a move is confirmed or no
    ''' free machine is found.
    ''' </summary>
    Dim vlCambio As String = ""
#End Region

#Region "Eventos"
    ''' <summary>
    ''' Eighteen characters per line fit the elapsed-time text of plMuestra_Tiempo_Y_Total while
    ''' hours stay under 100: 8 for HH;MM;SS plus 10 for the padded amount. The list is filled here
    ''' so the first tick has items to compare.
    ''' </summary>
    Private Sub frmMonitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lcdMonitor1.SetXCharsPerLine(18)
        lcdMonitor2.SetXCharsPerLine(18)
        lcdMonitor1.SetBkColor(System.Drawing.SystemColors.Control)
        lcdMonitor2.SetBkColor(System.Drawing.SystemColors.Control)
        lcdMonitor1.SetColor(System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.ActiveCaption)
        lcdMonitor2.SetColor(System.Drawing.SystemColors.InactiveCaption, System.Drawing.SystemColors.ActiveCaption)
        lcdMonitor1.Size = New System.Drawing.Size(288, 24)
        lcdMonitor2.Size = New System.Drawing.Size(288, 24)
        lcdMonitor2.DoScroll(500, MatrixLib.ScrollDirection.smRight)
        AgregaEquipos()
    End Sub
    Private Sub tmrMonitor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMonitor.Tick
        ' The timer fires every 1000 ms. Each tick re-reads the equipos table, refreshes every
        ' icon and redraws the selected machine.
        ' AgregaEquipos lists at most four machines, so more rows than that are no change.
        If Not lvwEquipos.Items.Count = Math.Min(db_Equipos.DevuelveDataSet("equipos", "", "").Tables("equipos").Rows.Count, 4) Then AgregaEquipos()
        ' Icons are refreshed before the selected item is read, so plTraeDatosUsuario and plMenus
        ' below act on its current state.
        plActualizaEquipos()
        If Not lvwEquipos.SelectedItems.Count = 0 Then
            plTraeDatosUsuario(lvwEquipos.SelectedItems(0))
            ' vgInicio equal to CDate(Nothing) means no session is loaded, which
            ' plTraeDatosUsuario sets when it finds no session row.
            If lvwEquipos.SelectedItems(0).ImageIndex = 1 AndAlso Not vgInicio = CDate(Nothing) Then
                plMuestra_Tiempo_Y_Total(vgInicio, Date.Now)
            End If
            plMenus(lvwEquipos.SelectedItems(0))
        Else
            ' With no selection, the time display is emptied through both SetText and Text, the
            ' same two places plMuestra_Tiempo_Y_Total writes.
            lcdMonitor1.SetText("")
            lcdMonitor1.Text = ""
        End If
    End Sub
    Private Sub lvwEquipos_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwEquipos.MouseUp
        ' The popup opens only over an item, and the menu entries are set from the selected item
        ' first so they match its state.
        If e.Button = MouseButtons.Right AndAlso Not lvwEquipos.GetItemAt(e.X, e.Y) Is Nothing Then
            plMenus(lvwEquipos.SelectedItems(0))
            mnuMonitor.Show(lvwEquipos, New Point(e.X, e.Y))
        End If
    End Sub
    Private Sub lvwEquipos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwEquipos.Click
        If lvwEquipos.SelectedItems.Count > 0 Then
            GroupBox1.Text = " " & lvwEquipos.SelectedItems(0).Text & " "
            plTraeDatosUsuario(lvwEquipos.SelectedItems(0))
            plMenus(lvwEquipos.SelectedItems(0))
        End If
    End Sub
    ''' <summary>
    ''' plMenus enables btnCobrar only for an item with icon 2, so a selection exists when this
    ''' runs.
    ''' </summary>
    Private Sub btnCobrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCobrar.Click
        plCobra()
        lvwEquipos.Focus()
        plMenus(lvwEquipos.SelectedItems(0))
        lvwEquipos.Focus()
    End Sub
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCobrar.Click
        plCobra()
    End Sub
    Private Sub lvwEquipos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwEquipos.SelectedIndexChanged
        ' When the selection moves, ListView raises this event once as the old item is deselected
        ' and again as the new one is selected, so the empty branch runs briefly in between.
        If Not lvwEquipos.SelectedItems.Count = 0 Then
            GroupBox1.Text = " " & lvwEquipos.SelectedItems(0).Text & " "
            plTraeDatosUsuario(lvwEquipos.SelectedItems(0))
            plMenus(lvwEquipos.SelectedItems(0))
        Else
            ' With nothing selected, no session can be charged, cancelled or moved.
            plMenus(Nothing, True)
        End If
    End Sub
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCancelaCobro.Click
        plCancelaCobro()
    End Sub
    Private Sub mnuCambiarEquipo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCambiarEquipo.Click
        Cambio()
    End Sub
    Private Sub lvwCambio_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwCambio.MouseDown
        vlButton = e.Button
        vlX = e.X
        vlY = e.Y
    End Sub
    Private Sub lvwCambio_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwCambio.DoubleClick
        ' Only a left double-click that lands on an item goes ahead; clicks on blank space are
        ' ignored.
        If Not lvwCambio.GetItemAt(vlX, vlY) Is Nothing AndAlso vlButton = MouseButtons.Left Then
            ' lvwEquipos still holds the source machine selected when Cambio disabled it, and the
            ' double-click has selected the target in lvwCambio.
            If MessageBox.Show("Cambiar Equipo " & lvwEquipos.SelectedItems(0).Text & " al Equipo " & lvwCambio.SelectedItems(0).Text, "Cambio de PC", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                ' The source machine is released first: its session ID is cleared, cEstado becomes
                ' L and cOrden becomes B.
                dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sequipo='" & plEscapa(lvwEquipos.SelectedItems(0).Text) & "'", "")
                Registro = dtEquipos.Tables("equipos").Rows(0)
                Registro.BeginEdit()
                Registro("ID") = ""
                Registro("cEstado") = "L"
                Registro("cOrden") = "B"
                Registro.EndEdit()
                db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
                dtEquipos.Dispose()

                ' The target machine takes the session under the same vgID, with cEstado O and
                ' cOrden R.
                dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sequipo='" & plEscapa(lvwCambio.SelectedItems(0).Text) & "'", "")
                Registro = dtEquipos.Tables("equipos").Rows(0)
                Registro.BeginEdit()
                Registro("ID") = vgID
                Registro("cEstado") = "O"
                Registro("cOrden") = "R"
                Registro.EndEdit()
                db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
                dtEquipos.Dispose()

                ' The session row is found by vgID, so only its machine name has to change for it
                ' to follow the move.
                dtBitacora = db_Bitacora.DevuelveDataSet("bitacora", "ID='" & plEscapa(vgID) & "'", "")
                Registro = dtBitacora.Tables("bitacora").Rows(0)
                Registro.BeginEdit()
                Registro("sequipo") = lvwCambio.SelectedItems(0).Text
                Registro.EndEdit()
                db_Bitacora.ActualizaDataSet(dtBitacora, "bitacora")
                dtBitacora.Dispose()

                Dim vlsize As Integer
                ' Shrinks the form from 408 back to 336 pixels high one pixel at a time, undoing
                ' the growth done in Cambio.
                For vlsize = 408 To 336 Step -1
                    Me.Size = New System.Drawing.Size(Me.Width, vlsize)
                Next

                ' Re-enables the list and panel that Cambio disabled and clears the panel and
                ' shared session values, since the selected machine no longer holds a session.
                vlCambio = ""
                Me.GroupBox1.Enabled = True
                Me.lvwEquipos.Enabled = True
                Me.lvwEquipos.Focus()
                GroupBox1.Text = ""

                Me.lblUsuario.Text = ""
                Me.lblNombre.Text = ""
                Me.lblEmail.Text = ""
                Me.lblUltimoAcceso.Text = ""
                Me.lblInicio.Text = ""
                Me.lblAcumulado.Text = ""

                lcdMonitor1.SetText("")
                lcdMonitor2.SetText("")
                vgID = ""
                vgNombre_Equipo = ""
                vgInicio = CDate(Nothing)
            End If

        End If
    End Sub
    Private Sub btnPG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPG.Click, MenuItem1.Click
        ' plMenus enables this button for free machines and for an empty panel, where no machine is
        ' selected and there is none to order.
        If lvwEquipos.SelectedItems.Count = 0 Then Exit Sub
        ' The row is found by machine name rather than vgID, because a free machine has no session
        ' ID.
        dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sequipo='" & plEscapa(lvwEquipos.SelectedItems(0).Text) & "'", "")
        Registro = dtEquipos.Tables("equipos").Rows(0)
        Registro.BeginEdit()
        Registro("cOrden") = "U"
        Registro.EndEdit()
        db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
        dtEquipos.Dispose()

        ' Menus are refreshed from the item's current icon, which plActualizaEquipos updates only
        ' on the next tick.
        plMenus(lvwEquipos.SelectedItems(0))
        lvwEquipos.Focus()
    End Sub
    ''' <summary>
    ''' Clears the session status without touching the machine row; on the next tick the icon falls
    ''' from 2 back to 1.
    ''' </summary>
    Private Sub btnCancelaCobro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelaCobro.Click
        plCancelaCobro()
        lvwEquipos.Focus()
        plMenus(lvwEquipos.SelectedItems(0))
        lvwEquipos.Focus()
    End Sub
    Private Sub btnCambiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiar.Click
        Cambio()
    End Sub
    Private Sub btnClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClientes.Click
        ' The clients dialog is modal, so the timer's list refresh waits on the message loop until
        ' it closes.
        Dim vlForma As New frmClientes
        vlForma.ShowDialog()
    End Sub
#End Region

#Region "Funciones"
    ''' <summary>
    ''' Adds the first four rows of equipos in table order. Connected rows get icon 1 when cEstado
    ''' is O and 0 otherwise, and unconnected rows get icon 3. Icon 2 is only set later by
    ''' plActualizaEquipos.
    ''' </summary>
    Public Sub AgregaEquipos()
        Dim vlCiclo As Integer
        ' The list is rebuilt whole, so a machine added since the last call is not listed twice.
        lvwEquipos.Items.Clear()
        dtEquipos = db_Equipos.DevuelveDataSet("equipos", "", "")
        vlCiclo = 0
        Do
            ' An empty table leaves the list empty; without this check Rows(0) would be read
            ' before the loop condition is tested.
            If dtEquipos.Tables("equipos").Rows.Count = 0 Then Exit Do
            Registro = dtEquipos.Tables("equipos").Rows(vlCiclo)
            ' At the fifth row the Sub returns directly, so the Dispose below runs only when the
            ' table has four rows or fewer.
            If vlCiclo > 3 Then Exit Sub
            If Registro("cConectado") = "1" Then
                If Registro("cEstado") = "O" Then
                    lvwEquipos.Items.Add(CStr(Registro("sEquipo")), 1)
                Else
                    lvwEquipos.Items.Add(CStr(Registro("sEquipo")), 0)
                End If
            Else
                lvwEquipos.Items.Add(CStr(Registro("sEquipo")), 3)
            End If
            vlCiclo += 1
        Loop Until vlCiclo = dtEquipos.Tables("equipos").Rows.Count
        dtEquipos.Dispose()
    End Sub
    ''' <summary>
    ''' For icons 1 and 2, looks up the machine by name to get the session ID, then the session by
    ''' that ID and the user by snick, and fills the labels plus vgInicio, vgFin and
    ''' vgNombre_Equipo. Any other icon, or a missing session, clears the panel and those shared
    ''' values.
    ''' </summary>
    Public Sub plTraeDatosUsuario(ByVal Item As ListViewItem)
        If Item.ImageIndex = 1 Or Item.ImageIndex = 2 Then
            dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sEquipo='" & plEscapa(Item.Text) & "'", "")
            If dtEquipos.Tables("equipos").Rows.Count > 0 Then
                vgID = dtEquipos.Tables("equipos").Rows(0).Item("ID")
            Else
                ' A machine whose row has vanished is removed from the list, and the menus are set
                ' as for an empty panel.
                Item.Remove()
                plMenus(Nothing, True)
                ' No machine holds the session now, so the panel below is cleared.
                vgID = ""
            End If

            dtBitacora = db_Bitacora.DevuelveDataSet("bitacora", "ID='" & plEscapa(vgID) & "'", "")
            If dtBitacora.Tables("bitacora").Rows.Count > 0 Then
                Registro = dtBitacora.Tables("bitacora").Rows(0)
                Me.lblUsuario.Text = Registro("snick")
                Me.lblInicio.Text = Registro("sInicio")
                vgInicio = Registro("sInicio")
                vgFin = Registro("sFin")
                vgNombre_Equipo = Registro("sequipo")

                ' Each label runs its own query for the same nick and reads its first row.
                Me.lblNombre.Text = db_Usuario.DevuelveDataSet("usuarios", "nick='" & plEscapa(Registro("snick")) & "'", "").Tables("usuarios").Rows(0).Item("nombre")
                Me.lblEmail.Text = db_Usuario.DevuelveDataSet("usuarios", "nick='" & plEscapa(Registro("snick")) & "'", "").Tables("usuarios").Rows(0).Item("email")
                Me.lblUltimoAcceso.Text = db_Usuario.DevuelveDataSet("usuarios", "nick='" & plEscapa(Registro("snick")) & "'", "").Tables("usuarios").Rows(0).Item("ultimo_acceso")
                Me.lblAcumulado.Text = db_Usuario.DevuelveDataSet("usuarios", "nick='" & plEscapa(Registro("snick")) & "'", "").Tables("usuarios").Rows(0).Item("tiempo_acumulado")


                ' Icon 2 means the session has ended, so the charge is fixed up to sFin; for icon
                ' 1 it runs up to now and grows on every tick.
                If Item.ImageIndex = 2 Then
                    plMuestra_Tiempo_Y_Total(vgInicio, vgFin)
                    lcdMonitor2.SetText("Listo para Cobrar !!!")
                Else
                    plMuestra_Tiempo_Y_Total(vgInicio, Now)
                End If
            Else
                Me.lblUsuario.Text = ""
                Me.lblNombre.Text = ""
                Me.lblEmail.Text = ""
                Me.lblInicio.Text = ""
                Me.lblUltimoAcceso.Text = ""
                Me.lblAcumulado.Text = ""
                lcdMonitor1.SetText("")
                lcdMonitor2.SetText("")
                vgID = ""
                vgNombre_Equipo = ""
                vgInicio = CDate(Nothing)
            End If
        Else
            Me.lblUsuario.Text = ""
            Me.lblNombre.Text = ""
            Me.lblEmail.Text = ""
            Me.lblUltimoAcceso.Text = ""
            Me.lblInicio.Text = ""
            Me.lblAcumulado.Text = ""
            lcdMonitor1.SetText("")
            lcdMonitor2.SetText("")
            vgID = ""
            vgNombre_Equipo = ""
            vgInicio = CDate(Nothing)
        End If

    End Sub
    ''' <summary>
    ''' Each full hour is billed at vgPrecioHora, then a fraction is added for the leftover minutes.
    ''' vgTolerancia extends every step: with 4, 0-9 minutes add a third, 10-39 a half, 40-49 five
    ''' sixths, over 49 a full hour. At a price of 30, 1:20 elapsed gives 30 + 15 = 45, and 0:00
    ''' already shows 10.
    ''' </summary>
    Public Sub plMuestra_Tiempo_Y_Total(ByVal dtInicio As Date, ByVal DtFinal As Date)
        Dim vlTotalHoras As Decimal
        Dim vlMinutos As Decimal
        ' Duration makes the span positive, so swapped arguments give the same amount.
        Dim vldifFechas As TimeSpan = DtFinal.Subtract(dtInicio).Duration
        ' Int keeps whole hours only: 2 h 50 min gives 2 times the hourly price, and the 50
        ' minutes are priced below.
        vlTotalHoras = Int(vldifFechas.TotalHours) * vgPrecioHora
        ' Minutes is the 0-59 part of the span, not its total minutes, so it never repeats the
        ' hours already billed.
        vlMinutos = vldifFechas.Minutes
        ' The four ranges cover every minute value, so one fraction is always added, even when no
        ' time has passed.
        If vlMinutos <= 5 + vgTolerancia Then
            vlTotalHoras += vgPrecioHora / 3
        ElseIf vlMinutos > 5 + vgTolerancia And vlMinutos <= 35 + vgTolerancia Then
            vlTotalHoras += vgPrecioHora / 2
        ElseIf vlMinutos > 35 + vgTolerancia And vlMinutos <= 45 + vgTolerancia Then
            vlTotalHoras += (vgPrecioHora / 2) + (vgPrecioHora / 3)
        ElseIf vlMinutos > 45 + vgTolerancia Then
            vlTotalHoras += vgPrecioHora
        End If
        ' For 1 h 20 min 5 s at a price of 30 the text starts "01;20;05", followed by 45 formatted
        ' as currency in the current culture and left-padded to 10 characters.
        lcdMonitor1.SetText(Int(vldifFechas.TotalHours).ToString.PadLeft(2, "0"c) & ";" & vldifFechas.Minutes.ToString.PadLeft(2, "0"c) & ";" & vldifFechas.Seconds.ToString.PadLeft(2, "0"c) & Format(CStr(vlTotalHoras), "Currency").PadLeft(10, " "c))
        lcdMonitor1.Text = Int(vldifFechas.TotalHours).ToString.PadLeft(2, "0"c) & ";" & vldifFechas.Minutes.ToString.PadLeft(2, "0"c) & ";" & vldifFechas.Seconds.ToString.PadLeft(2, "0"c) & Format(CStr(vlTotalHoras), "Currency").PadLeft(10, " "c)
    End Sub

    ''' <summary>
    ''' Shows the charge dialog and, only when vgRealizaCobro is True afterwards, closes the
    ''' session, stamps the user's last access and frees the machine. The dialog is disposed either
    ''' way.
    ''' </summary>
    Public Sub plCobra()
        Dim vlDia As Date
        Dim vlForma As New frmCobro

        vlForma.ShowDialog()
        If vgRealizaCobro Then
            dtBitacora = db_Bitacora.DevuelveDataSet("bitacora", "ID='" & plEscapa(vgID) & "'", "")
            Registro = dtBitacora.Tables("bitacora").Rows(0)
            Registro.BeginEdit()
            Registro("sStatus") = "L"
            Registro.EndEdit()
            ' The session start is kept before the row is saved and Registro is reused, since it
            ' becomes the user's ultimo_acceso below.
            vlDia = Registro("sInicio")
            db_Bitacora.ActualizaDataSet(dtBitacora, "bitacora")
            dtBitacora.Dispose()

            ' snick is still read from the session row here; Registro is reassigned to the user
            ' row only on the next line.
            dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "nick='" & plEscapa(Registro("snick")) & "'", "")
            Registro = dtUsuario.Tables("usuarios").Rows(0)
            Registro.BeginEdit()
            Registro("ultimo_acceso") = vlDia
            Registro.EndEdit()
            db_Usuario.ActualizaDataSet(dtUsuario, "usuarios")
            dtUsuario.Dispose()

            ' The machine is found by the session ID it holds, then its ID is set to a single
            ' space and its state to L.
            dtEquipos = db_Equipos.DevuelveDataSet("equipos", "ID='" & plEscapa(vgID) & "'", "")
            Registro = dtEquipos.Tables("equipos").Rows(0)
            Registro.BeginEdit()
            Registro("ID") = " "
            Registro("cEstado") = "L"
            Registro.EndEdit()
            db_Equipos.ActualizaDataSet(dtEquipos, "equipos")
            dtEquipos.Dispose()

            Me.lblUsuario.Text = ""
            Me.lblNombre.Text = ""
            Me.lblEmail.Text = ""
            Me.lblUltimoAcceso.Text = ""
            Me.lblInicio.Text = ""
            Me.lblAcumulado.Text = ""

            lcdMonitor1.SetText("")
            lcdMonitor2.SetText("")
            ' With the session charged, the panel and shared values are cleared so the next tick
            ' shows no stale time.
            GroupBox1.Text = ""
            vgID = ""
            vgNombre_Equipo = ""
            vgInicio = CDate(Nothing)
        End If
        vlForma.Dispose()
    End Sub
    ''' <summary>
    ''' Marks the session A and removes the "Listo para Cobrar !!!" text, leaving vgID and the
    ''' machine row as they were.
    ''' </summary>
    Public Sub plCancelaCobro()
        dtBitacora = db_Bitacora.DevuelveDataSet("bitacora", "ID='" & plEscapa(vgID) & "'", "")
        Registro = dtBitacora.Tables("bitacora").Rows(0)
        Registro.BeginEdit()
        Registro("sStatus") = "A"
        Registro.EndEdit()
        db_Bitacora.ActualizaDataSet(dtBitacora, "bitacora")
        dtBitacora.Dispose()
        lcdMonitor2.SetText("")
    End Sub
    ''' <summary>
    ''' prtVacio selects the empty-panel layout; otherwise the item's icon decides. Entry 0 follows
    ''' btnPG, entry 3 follows btnCambiar, and entries 1 and 2 are enabled together with btnCobrar
    ''' and btnCancelaCobro. An item with icon 3 matches no branch and leaves the previous states in
    ''' place.
    ''' </summary>
    Public Sub plMenus(Optional ByVal prtItem As ListViewItem = Nothing, Optional ByVal prtVacio As Boolean = False)
        If prtVacio Then
            mnuMonitor.MenuItems(0).Enabled = True
            mnuMonitor.MenuItems(1).Enabled = False
            mnuMonitor.MenuItems(2).Enabled = False
            mnuMonitor.MenuItems(3).Enabled = False
            btnCobrar.Enabled = False
            btnCambiar.Enabled = False
            btnCancelaCobro.Enabled = False
            btnPG.Enabled = True
        ElseIf prtItem.ImageIndex = 2 Then
            mnuMonitor.MenuItems(0).Enabled = False
            mnuMonitor.MenuItems(1).Enabled = True
            mnuMonitor.MenuItems(2).Enabled = True
            mnuMonitor.MenuItems(3).Enabled = False
            btnCobrar.Enabled = True
            btnCambiar.Enabled = False
            btnCancelaCobro.Enabled = True
            btnPG.Enabled = False
        ElseIf prtItem.ImageIndex = 1 Then
            mnuMonitor.MenuItems(0).Enabled = False
            mnuMonitor.MenuItems(1).Enabled = False
            mnuMonitor.MenuItems(2).Enabled = False
            mnuMonitor.MenuItems(3).Enabled = True
            btnCobrar.Enabled = False
            btnCambiar.Enabled = True
            btnCancelaCobro.Enabled = False
            btnPG.Enabled = False
        ElseIf prtItem.ImageIndex = 0 Then
            mnuMonitor.MenuItems(0).Enabled = True
            mnuMonitor.MenuItems(1).Enabled = False
            mnuMonitor.MenuItems(2).Enabled = False
            mnuMonitor.MenuItems(3).Enabled = False
            btnCobrar.Enabled = False
            btnCambiar.Enabled = False
            btnCancelaCobro.Enabled = False
            btnPG.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Re-reads each listed machine by name and sets its icon from cConectado, cEstado and, for
    ''' occupied machines, the session's sStatus.
    ''' </summary>
    Public Sub plActualizaEquipos()
        Dim vlCiclo As Integer
        dtEquipos = db_Equipos.DevuelveDataSet("equipos", "", "")
        For vlCiclo = 0 To lvwEquipos.Items.Count - 1
            dtEquipos = db_Equipos.DevuelveDataSet("equipos", "sEquipo='" & plEscapa(lvwEquipos.Items(vlCiclo).Text) & "'", "")
            If dtEquipos.Tables("equipos").Rows.Count = 0 Then
                ' A machine gone from the table is removed and the pass stops there, because
                ' removal shifts the later indexes; the remaining items are recoloured on the next
                ' tick.
                lvwEquipos.Items(vlCiclo).Remove()
                Exit Sub
            Else
                Registro = dtEquipos.Tables("equipos").Rows(0)
            End If
            If Registro("cConectado") = "1" Then
                ' A cEstado other than L or O leaves the current icon unchanged.
                If Registro("cEstado") = "L" Then
                    lvwEquipos.Items(vlCiclo).ImageIndex = 0
                End If
                If Registro("cEstado") = "O" Then
                    lvwEquipos.Items(vlCiclo).ImageIndex = 1
                    ' An occupied machine whose session row is missing drops to icon 0; a session
                    ' with sStatus C raises it to 2.
                    dtBitacora = db_Equipos.DevuelveDataSet("bitacora", "ID='" & plEscapa(Registro("ID")) & "'", "")
                    If dtBitacora.Tables("bitacora").Rows.Count > 0 Then
                        ' Registro now holds the session row, not the machine row, for the rest of
                        ' this pass.
                        Registro = dtBitacora.Tables("bitacora").Rows(0)
                        If Registro("sStatus") = "C" Then
                            lvwEquipos.Items(vlCiclo).ImageIndex = 2
                        End If
                    Else
                        lvwEquipos.Items(vlCiclo).ImageIndex = 0
                    End If
                    dtBitacora.Dispose()
                End If
            Else
                lvwEquipos.Items(vlCiclo).ImageIndex = 3
            End If
        Next
        dtEquipos.Dispose()
    End Sub
    ''' <summary>
    ''' Needs at least two listed machines. It disables the main list and panel, fills lvwCambio
    ''' with machines showing icon 0, and grows the form from 336 to 408 pixels high. When no free
    ''' machine exists, everything is restored silently.
    ''' </summary>
    Public Sub Cambio()
        Dim vlSepuede As Boolean = False
        If lvwEquipos.Items.Count <= 1 Then
            MessageBox.Show("No hay equipos disponibles", "CiberControl 2k5", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        vlCambio = "Cambio"
        Me.lvwEquipos.Enabled = False
        Me.GroupBox1.Enabled = False
        lvwCambio.Items.Clear()
        Dim vlciclo As Integer
        For vlciclo = 0 To lvwEquipos.Items.Count - 1
            If lvwEquipos.Items(vlciclo).ImageIndex = 0 Then
                lvwCambio.Items.Add(lvwEquipos.Items(vlciclo).Text, 0)
                vlSepuede = True
            End If
        Next
        If vlSepuede Then
            Dim vlsize As Integer
            For vlsize = 336 To 408 Step 1
                Me.Size = New System.Drawing.Size(Me.Width, vlsize)
            Next
        Else
            vlCambio = ""
            Me.lvwEquipos.Enabled = True
            Me.GroupBox1.Enabled = True
            lvwCambio.Items.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Doubles single quotes so a value can sit inside the quoted filter literals, for example a'b
    ''' becomes a''b; Convert.ToString turns Nothing or DBNull into an empty string.
    ''' </summary>
    Private Function plEscapa(ByVal prtValor As Object) As String
        Return Convert.ToString(prtValor).Replace("'", "''")
    End Function
#End Region
End Class
