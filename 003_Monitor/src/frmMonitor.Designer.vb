Partial Class frmMonitor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents imgEquipos As System.Windows.Forms.ImageList
    Friend WithEvents lvwEquipos As System.Windows.Forms.ListView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAcumulado As System.Windows.Forms.Label
    Friend WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lcdMonitor1 As MatrixLib.MatrixControl
    Friend WithEvents lcdMonitor2 As MatrixLib.MatrixControl
    Friend WithEvents tmrMonitor As System.Windows.Forms.Timer
    Friend WithEvents btnCobrar As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents mnuMonitor As System.Windows.Forms.ContextMenu
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblInicio As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblUltimoAcceso As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents mnuCancelaCobro As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCobrar As System.Windows.Forms.MenuItem
    Friend WithEvents lvwCambio As System.Windows.Forms.ListView
    Friend WithEvents mnuCambiarEquipo As System.Windows.Forms.MenuItem
    Friend WithEvents btnPG As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnCancelaCobro As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnCambiar As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents btnClientes As mkccontrols.windows.forms.control.mkc_Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMonitor))
        Me.imgEquipos = New System.Windows.Forms.ImageList(Me.components)
        Me.lvwEquipos = New System.Windows.Forms.ListView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnClientes = New mkccontrols.windows.forms.control.mkc_Button
        Me.btnCambiar = New mkccontrols.windows.forms.control.mkc_Button
        Me.btnCancelaCobro = New mkccontrols.windows.forms.control.mkc_Button
        Me.btnPG = New mkccontrols.windows.forms.control.mkc_Button
        Me.lblUltimoAcceso = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblInicio = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnCobrar = New mkccontrols.windows.forms.control.mkc_Button
        Me.lcdMonitor2 = New MatrixLib.MatrixControl
        Me.lblAcumulado = New System.Windows.Forms.Label
        Me.lblUsuario = New System.Windows.Forms.Label
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lcdMonitor1 = New MatrixLib.MatrixControl
        Me.tmrMonitor = New System.Windows.Forms.Timer(Me.components)
        Me.mnuMonitor = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuCobrar = New System.Windows.Forms.MenuItem
        Me.mnuCancelaCobro = New System.Windows.Forms.MenuItem
        Me.mnuCambiarEquipo = New System.Windows.Forms.MenuItem
        Me.lvwCambio = New System.Windows.Forms.ListView
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgEquipos
        '
        Me.imgEquipos.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgEquipos.ImageSize = New System.Drawing.Size(32, 32)
        Me.imgEquipos.ImageStream = CType(resources.GetObject("imgEquipos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgEquipos.TransparentColor = System.Drawing.Color.Transparent
        '
        'lvwEquipos
        '
        Me.lvwEquipos.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvwEquipos.LargeImageList = Me.imgEquipos
        Me.lvwEquipos.Location = New System.Drawing.Point(8, 8)
        Me.lvwEquipos.MultiSelect = False
        Me.lvwEquipos.Name = "lvwEquipos"
        Me.lvwEquipos.Size = New System.Drawing.Size(104, 288)
        Me.lvwEquipos.SmallImageList = Me.imgEquipos
        Me.lvwEquipos.StateImageList = Me.imgEquipos
        Me.lvwEquipos.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnClientes)
        Me.GroupBox1.Controls.Add(Me.btnCambiar)
        Me.GroupBox1.Controls.Add(Me.btnCancelaCobro)
        Me.GroupBox1.Controls.Add(Me.btnPG)
        Me.GroupBox1.Controls.Add(Me.lblUltimoAcceso)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lblEmail)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblInicio)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.btnCobrar)
        Me.GroupBox1.Controls.Add(Me.lcdMonitor2)
        Me.GroupBox1.Controls.Add(Me.lblAcumulado)
        Me.GroupBox1.Controls.Add(Me.lblUsuario)
        Me.GroupBox1.Controls.Add(Me.lblNombre)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lcdMonitor1)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(120, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(308, 288)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        '
        'btnClientes
        '
        Me.btnClientes.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnClientes.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClientes.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnClientes.ButtonImage = CType(resources.GetObject("btnClientes.ButtonImage"), System.Drawing.Image)
        Me.btnClientes.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnClientes.ButtonShowShadow = True
        Me.btnClientes.ButtonText = "Clientes"
        Me.btnClientes.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnClientes.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnClientes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClientes.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnClientes.Location = New System.Drawing.Point(240, 216)
        Me.btnClientes.Name = "btnClientes"
        Me.btnClientes.Size = New System.Drawing.Size(48, 64)
        Me.btnClientes.TabIndex = 29
        '
        'btnCambiar
        '
        Me.btnCambiar.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnCambiar.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambiar.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCambiar.ButtonImage = CType(resources.GetObject("btnCambiar.ButtonImage"), System.Drawing.Image)
        Me.btnCambiar.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnCambiar.ButtonShowShadow = True
        Me.btnCambiar.ButtonText = "Cambiar Equipo"
        Me.btnCambiar.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCambiar.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnCambiar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCambiar.Enabled = False
        Me.btnCambiar.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnCambiar.Location = New System.Drawing.Point(72, 216)
        Me.btnCambiar.Name = "btnCambiar"
        Me.btnCambiar.Size = New System.Drawing.Size(48, 64)
        Me.btnCambiar.TabIndex = 28
        '
        'btnCancelaCobro
        '
        Me.btnCancelaCobro.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnCancelaCobro.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelaCobro.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancelaCobro.ButtonImage = CType(resources.GetObject("btnCancelaCobro.ButtonImage"), System.Drawing.Image)
        Me.btnCancelaCobro.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelaCobro.ButtonShowShadow = True
        Me.btnCancelaCobro.ButtonText = "Cancela Cobro"
        Me.btnCancelaCobro.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCancelaCobro.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnCancelaCobro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelaCobro.Enabled = False
        Me.btnCancelaCobro.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnCancelaCobro.Location = New System.Drawing.Point(128, 216)
        Me.btnCancelaCobro.Name = "btnCancelaCobro"
        Me.btnCancelaCobro.Size = New System.Drawing.Size(48, 64)
        Me.btnCancelaCobro.TabIndex = 27
        '
        'btnPG
        '
        Me.btnPG.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnPG.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPG.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPG.ButtonImage = CType(resources.GetObject("btnPG.ButtonImage"), System.Drawing.Image)
        Me.btnPG.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnPG.ButtonShowShadow = True
        Me.btnPG.ButtonText = "Público General"
        Me.btnPG.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPG.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnPG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPG.Enabled = False
        Me.btnPG.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnPG.Location = New System.Drawing.Point(8, 216)
        Me.btnPG.Name = "btnPG"
        Me.btnPG.Size = New System.Drawing.Size(48, 64)
        Me.btnPG.TabIndex = 26
        '
        'lblUltimoAcceso
        '
        Me.lblUltimoAcceso.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblUltimoAcceso.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblUltimoAcceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblUltimoAcceso.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUltimoAcceso.Location = New System.Drawing.Point(72, 88)
        Me.lblUltimoAcceso.Name = "lblUltimoAcceso"
        Me.lblUltimoAcceso.Size = New System.Drawing.Size(224, 16)
        Me.lblUltimoAcceso.TabIndex = 25
        Me.lblUltimoAcceso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Location = New System.Drawing.Point(8, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Últ. Acceso"
        '
        'lblEmail
        '
        Me.lblEmail.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblEmail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblEmail.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblEmail.Location = New System.Drawing.Point(72, 64)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(224, 16)
        Me.lblEmail.TabIndex = 22
        Me.lblEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.Location = New System.Drawing.Point(8, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Acumulado"
        '
        'lblInicio
        '
        Me.lblInicio.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblInicio.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblInicio.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblInicio.Location = New System.Drawing.Point(72, 136)
        Me.lblInicio.Name = "lblInicio"
        Me.lblInicio.Size = New System.Drawing.Size(224, 16)
        Me.lblInicio.TabIndex = 4
        Me.lblInicio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label5.Location = New System.Drawing.Point(8, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Inicio"
        '
        'btnCobrar
        '
        Me.btnCobrar.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnCobrar.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCobrar.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCobrar.ButtonImage = CType(resources.GetObject("btnCobrar.ButtonImage"), System.Drawing.Image)
        Me.btnCobrar.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnCobrar.ButtonShowShadow = True
        Me.btnCobrar.ButtonText = "Cobrar"
        Me.btnCobrar.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCobrar.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnCobrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCobrar.Enabled = False
        Me.btnCobrar.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnCobrar.Location = New System.Drawing.Point(184, 216)
        Me.btnCobrar.Name = "btnCobrar"
        Me.btnCobrar.Size = New System.Drawing.Size(48, 64)
        Me.btnCobrar.TabIndex = 20
        '
        'lcdMonitor2
        '
        Me.lcdMonitor2.Direction = MatrixLib.ScrollDirection.smLeft
        Me.lcdMonitor2.Location = New System.Drawing.Point(8, 184)
        Me.lcdMonitor2.Name = "lcdMonitor2"
        Me.lcdMonitor2.Size = New System.Drawing.Size(1216, 22)
        Me.lcdMonitor2.TabIndex = 18
        '
        'lblAcumulado
        '
        Me.lblAcumulado.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblAcumulado.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblAcumulado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAcumulado.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblAcumulado.Location = New System.Drawing.Point(72, 112)
        Me.lblAcumulado.Name = "lblAcumulado"
        Me.lblAcumulado.Size = New System.Drawing.Size(96, 16)
        Me.lblAcumulado.TabIndex = 3
        Me.lblAcumulado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUsuario
        '
        Me.lblUsuario.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblUsuario.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblUsuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblUsuario.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUsuario.Location = New System.Drawing.Point(72, 16)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(224, 16)
        Me.lblUsuario.TabIndex = 1
        Me.lblUsuario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNombre
        '
        Me.lblNombre.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblNombre.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNombre.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNombre.Location = New System.Drawing.Point(72, 40)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(224, 16)
        Me.lblNombre.TabIndex = 2
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "E-Mail"
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Nombre"
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Usuario"
        '
        'lcdMonitor1
        '
        Me.lcdMonitor1.Direction = MatrixLib.ScrollDirection.smLeft
        Me.lcdMonitor1.Location = New System.Drawing.Point(8, 160)
        Me.lcdMonitor1.Name = "lcdMonitor1"
        Me.lcdMonitor1.Size = New System.Drawing.Size(1216, 22)
        Me.lcdMonitor1.TabIndex = 10
        '
        'tmrMonitor
        '
        Me.tmrMonitor.Enabled = True
        Me.tmrMonitor.Interval = 1000
        '
        'mnuMonitor
        '
        Me.mnuMonitor.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.mnuCobrar, Me.mnuCancelaCobro, Me.mnuCambiarEquipo})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Iniciar Público General"
        '
        'mnuCobrar
        '
        Me.mnuCobrar.Index = 1
        Me.mnuCobrar.Text = "Cobrar"
        '
        'mnuCancelaCobro
        '
        Me.mnuCancelaCobro.Index = 2
        Me.mnuCancelaCobro.Text = "Cancelar Cobro"
        '
        'mnuCambiarEquipo
        '
        Me.mnuCambiarEquipo.Index = 3
        Me.mnuCambiarEquipo.Text = "Cambiar Equipo . . "
        '
        'lvwCambio
        '
        Me.lvwCambio.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvwCambio.LargeImageList = Me.imgEquipos
        Me.lvwCambio.Location = New System.Drawing.Point(8, 304)
        Me.lvwCambio.MultiSelect = False
        Me.lvwCambio.Name = "lvwCambio"
        Me.lvwCambio.Size = New System.Drawing.Size(416, 64)
        Me.lvwCambio.SmallImageList = Me.imgEquipos
        Me.lvwCambio.StateImageList = Me.imgEquipos
        Me.lvwCambio.TabIndex = 25
        '
        'frmMonitor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(434, 304)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lvwEquipos)
        Me.Controls.Add(Me.lvwCambio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMonitor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CiberControl 2k4 - Monitor"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
