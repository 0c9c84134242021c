Partial Public Class frmCiberControl
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCiberControl))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lcdControl = New MatrixLib.MatrixControl
        Me.lcdStatus = New MatrixLib.MatrixControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.radDesbloquea = New System.Windows.Forms.RadioButton
        Me.radBloquea = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnIniciar = New mkccontrols.windows.forms.control.mkc_Button
        Me.btnTerminar = New mkccontrols.windows.forms.control.mkc_Button
        Me.txtUsuario = New System.Windows.Forms.TextBox
        Me.txtContraseña = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblAcumulado = New System.Windows.Forms.Label
        Me.lblDebe = New System.Windows.Forms.Label
        Me.lblInicio = New System.Windows.Forms.Label
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tmrTiempo = New System.Windows.Forms.Timer(Me.components)
        Me.btnSalir = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.btnSalir)
        Me.GroupBox1.Controls.Add(Me.lcdControl)
        Me.GroupBox1.Controls.Add(Me.lcdStatus)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.radDesbloquea)
        Me.GroupBox1.Controls.Add(Me.radBloquea)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.btnIniciar)
        Me.GroupBox1.Controls.Add(Me.btnTerminar)
        Me.GroupBox1.Controls.Add(Me.txtUsuario)
        Me.GroupBox1.Controls.Add(Me.txtContraseña)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblAcumulado)
        Me.GroupBox1.Controls.Add(Me.lblDebe)
        Me.GroupBox1.Controls.Add(Me.lblInicio)
        Me.GroupBox1.Controls.Add(Me.lblNombre)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'lcdControl
        '
        Me.lcdControl.AccessibleDescription = resources.GetString("lcdControl.AccessibleDescription")
        Me.lcdControl.AccessibleName = resources.GetString("lcdControl.AccessibleName")
        Me.lcdControl.Anchor = CType(resources.GetObject("lcdControl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lcdControl.BackgroundImage = CType(resources.GetObject("lcdControl.BackgroundImage"), System.Drawing.Image)
        Me.lcdControl.Direction = MatrixLib.ScrollDirection.None
        Me.lcdControl.Dock = CType(resources.GetObject("lcdControl.Dock"), System.Windows.Forms.DockStyle)
        Me.lcdControl.Enabled = CType(resources.GetObject("lcdControl.Enabled"), Boolean)
        Me.lcdControl.Font = CType(resources.GetObject("lcdControl.Font"), System.Drawing.Font)
        Me.lcdControl.ImeMode = CType(resources.GetObject("lcdControl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lcdControl.Location = CType(resources.GetObject("lcdControl.Location"), System.Drawing.Point)
        Me.lcdControl.Name = "lcdControl"
        Me.lcdControl.RightToLeft = CType(resources.GetObject("lcdControl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lcdControl.Size = CType(resources.GetObject("lcdControl.Size"), System.Drawing.Size)
        Me.lcdControl.TabIndex = CType(resources.GetObject("lcdControl.TabIndex"), Integer)
        Me.lcdControl.Text = resources.GetString("lcdControl.Text")
        Me.lcdControl.Visible = CType(resources.GetObject("lcdControl.Visible"), Boolean)
        '
        'lcdStatus
        '
        Me.lcdStatus.AccessibleDescription = resources.GetString("lcdStatus.AccessibleDescription")
        Me.lcdStatus.AccessibleName = resources.GetString("lcdStatus.AccessibleName")
        Me.lcdStatus.Anchor = CType(resources.GetObject("lcdStatus.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lcdStatus.BackgroundImage = CType(resources.GetObject("lcdStatus.BackgroundImage"), System.Drawing.Image)
        Me.lcdStatus.Direction = MatrixLib.ScrollDirection.None
        Me.lcdStatus.Dock = CType(resources.GetObject("lcdStatus.Dock"), System.Windows.Forms.DockStyle)
        Me.lcdStatus.Enabled = CType(resources.GetObject("lcdStatus.Enabled"), Boolean)
        Me.lcdStatus.Font = CType(resources.GetObject("lcdStatus.Font"), System.Drawing.Font)
        Me.lcdStatus.ImeMode = CType(resources.GetObject("lcdStatus.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lcdStatus.Location = CType(resources.GetObject("lcdStatus.Location"), System.Drawing.Point)
        Me.lcdStatus.Name = "lcdStatus"
        Me.lcdStatus.RightToLeft = CType(resources.GetObject("lcdStatus.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lcdStatus.Size = CType(resources.GetObject("lcdStatus.Size"), System.Drawing.Size)
        Me.lcdStatus.TabIndex = CType(resources.GetObject("lcdStatus.TabIndex"), Integer)
        Me.lcdStatus.Text = resources.GetString("lcdStatus.Text")
        Me.lcdStatus.Visible = CType(resources.GetObject("lcdStatus.Visible"), Boolean)
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
        Me.PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = resources.GetString("Label5.AccessibleDescription")
        Me.Label5.AccessibleName = resources.GetString("Label5.AccessibleName")
        Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
        Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
        Me.Label5.Enabled = CType(resources.GetObject("Label5.Enabled"), Boolean)
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label5.Font = CType(resources.GetObject("Label5.Font"), System.Drawing.Font)
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = CType(resources.GetObject("Label5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label5.ImageIndex = CType(resources.GetObject("Label5.ImageIndex"), Integer)
        Me.Label5.ImeMode = CType(resources.GetObject("Label5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = CType(resources.GetObject("Label5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'radDesbloquea
        '
        Me.radDesbloquea.AccessibleDescription = resources.GetString("radDesbloquea.AccessibleDescription")
        Me.radDesbloquea.AccessibleName = resources.GetString("radDesbloquea.AccessibleName")
        Me.radDesbloquea.Anchor = CType(resources.GetObject("radDesbloquea.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radDesbloquea.Appearance = CType(resources.GetObject("radDesbloquea.Appearance"), System.Windows.Forms.Appearance)
        Me.radDesbloquea.BackgroundImage = CType(resources.GetObject("radDesbloquea.BackgroundImage"), System.Drawing.Image)
        Me.radDesbloquea.CheckAlign = CType(resources.GetObject("radDesbloquea.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radDesbloquea.Dock = CType(resources.GetObject("radDesbloquea.Dock"), System.Windows.Forms.DockStyle)
        Me.radDesbloquea.Enabled = CType(resources.GetObject("radDesbloquea.Enabled"), Boolean)
        Me.radDesbloquea.FlatStyle = CType(resources.GetObject("radDesbloquea.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radDesbloquea.Font = CType(resources.GetObject("radDesbloquea.Font"), System.Drawing.Font)
        Me.radDesbloquea.Image = CType(resources.GetObject("radDesbloquea.Image"), System.Drawing.Image)
        Me.radDesbloquea.ImageAlign = CType(resources.GetObject("radDesbloquea.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radDesbloquea.ImageIndex = CType(resources.GetObject("radDesbloquea.ImageIndex"), Integer)
        Me.radDesbloquea.ImeMode = CType(resources.GetObject("radDesbloquea.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radDesbloquea.Location = CType(resources.GetObject("radDesbloquea.Location"), System.Drawing.Point)
        Me.radDesbloquea.Name = "radDesbloquea"
        Me.radDesbloquea.RightToLeft = CType(resources.GetObject("radDesbloquea.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radDesbloquea.Size = CType(resources.GetObject("radDesbloquea.Size"), System.Drawing.Size)
        Me.radDesbloquea.TabIndex = CType(resources.GetObject("radDesbloquea.TabIndex"), Integer)
        Me.radDesbloquea.Text = resources.GetString("radDesbloquea.Text")
        Me.radDesbloquea.TextAlign = CType(resources.GetObject("radDesbloquea.TextAlign"), System.Drawing.ContentAlignment)
        Me.radDesbloquea.Visible = CType(resources.GetObject("radDesbloquea.Visible"), Boolean)
        '
        'radBloquea
        '
        Me.radBloquea.AccessibleDescription = resources.GetString("radBloquea.AccessibleDescription")
        Me.radBloquea.AccessibleName = resources.GetString("radBloquea.AccessibleName")
        Me.radBloquea.Anchor = CType(resources.GetObject("radBloquea.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.radBloquea.Appearance = CType(resources.GetObject("radBloquea.Appearance"), System.Windows.Forms.Appearance)
        Me.radBloquea.BackgroundImage = CType(resources.GetObject("radBloquea.BackgroundImage"), System.Drawing.Image)
        Me.radBloquea.CheckAlign = CType(resources.GetObject("radBloquea.CheckAlign"), System.Drawing.ContentAlignment)
        Me.radBloquea.Dock = CType(resources.GetObject("radBloquea.Dock"), System.Windows.Forms.DockStyle)
        Me.radBloquea.Enabled = CType(resources.GetObject("radBloquea.Enabled"), Boolean)
        Me.radBloquea.FlatStyle = CType(resources.GetObject("radBloquea.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.radBloquea.Font = CType(resources.GetObject("radBloquea.Font"), System.Drawing.Font)
        Me.radBloquea.Image = CType(resources.GetObject("radBloquea.Image"), System.Drawing.Image)
        Me.radBloquea.ImageAlign = CType(resources.GetObject("radBloquea.ImageAlign"), System.Drawing.ContentAlignment)
        Me.radBloquea.ImageIndex = CType(resources.GetObject("radBloquea.ImageIndex"), Integer)
        Me.radBloquea.ImeMode = CType(resources.GetObject("radBloquea.ImeMode"), System.Windows.Forms.ImeMode)
        Me.radBloquea.Location = CType(resources.GetObject("radBloquea.Location"), System.Drawing.Point)
        Me.radBloquea.Name = "radBloquea"
        Me.radBloquea.RightToLeft = CType(resources.GetObject("radBloquea.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.radBloquea.Size = CType(resources.GetObject("radBloquea.Size"), System.Drawing.Size)
        Me.radBloquea.TabIndex = CType(resources.GetObject("radBloquea.TabIndex"), Integer)
        Me.radBloquea.Text = resources.GetString("radBloquea.Text")
        Me.radBloquea.TextAlign = CType(resources.GetObject("radBloquea.TextAlign"), System.Drawing.ContentAlignment)
        Me.radBloquea.Visible = CType(resources.GetObject("radBloquea.Visible"), Boolean)
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
        '
        'btnIniciar
        '
        Me.btnIniciar.AccessibleDescription = resources.GetString("btnIniciar.AccessibleDescription")
        Me.btnIniciar.AccessibleName = resources.GetString("btnIniciar.AccessibleName")
        Me.btnIniciar.Anchor = CType(resources.GetObject("btnIniciar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnIniciar.AutoScroll = CType(resources.GetObject("btnIniciar.AutoScroll"), Boolean)
        Me.btnIniciar.AutoScrollMargin = CType(resources.GetObject("btnIniciar.AutoScrollMargin"), System.Drawing.Size)
        Me.btnIniciar.AutoScrollMinSize = CType(resources.GetObject("btnIniciar.AutoScrollMinSize"), System.Drawing.Size)
        Me.btnIniciar.BackgroundImage = CType(resources.GetObject("btnIniciar.BackgroundImage"), System.Drawing.Image)
        Me.btnIniciar.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnIniciar.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIniciar.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnIniciar.ButtonImage = CType(resources.GetObject("btnIniciar.ButtonImage"), System.Drawing.Image)
        Me.btnIniciar.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnIniciar.ButtonShowShadow = True
        Me.btnIniciar.ButtonText = "Iniciar"
        Me.btnIniciar.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnIniciar.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnIniciar.Dock = CType(resources.GetObject("btnIniciar.Dock"), System.Windows.Forms.DockStyle)
        Me.btnIniciar.Enabled = CType(resources.GetObject("btnIniciar.Enabled"), Boolean)
        Me.btnIniciar.Font = CType(resources.GetObject("btnIniciar.Font"), System.Drawing.Font)
        Me.btnIniciar.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnIniciar.ImeMode = CType(resources.GetObject("btnIniciar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnIniciar.Location = CType(resources.GetObject("btnIniciar.Location"), System.Drawing.Point)
        Me.btnIniciar.Name = "btnIniciar"
        Me.btnIniciar.RightToLeft = CType(resources.GetObject("btnIniciar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnIniciar.Size = CType(resources.GetObject("btnIniciar.Size"), System.Drawing.Size)
        Me.btnIniciar.TabIndex = CType(resources.GetObject("btnIniciar.TabIndex"), Integer)
        Me.btnIniciar.Visible = CType(resources.GetObject("btnIniciar.Visible"), Boolean)
        '
        'btnTerminar
        '
        Me.btnTerminar.AccessibleDescription = resources.GetString("btnTerminar.AccessibleDescription")
        Me.btnTerminar.AccessibleName = resources.GetString("btnTerminar.AccessibleName")
        Me.btnTerminar.Anchor = CType(resources.GetObject("btnTerminar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnTerminar.AutoScroll = CType(resources.GetObject("btnTerminar.AutoScroll"), Boolean)
        Me.btnTerminar.AutoScrollMargin = CType(resources.GetObject("btnTerminar.AutoScrollMargin"), System.Drawing.Size)
        Me.btnTerminar.AutoScrollMinSize = CType(resources.GetObject("btnTerminar.AutoScrollMinSize"), System.Drawing.Size)
        Me.btnTerminar.BackgroundImage = CType(resources.GetObject("btnTerminar.BackgroundImage"), System.Drawing.Image)
        Me.btnTerminar.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnTerminar.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTerminar.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnTerminar.ButtonImage = CType(resources.GetObject("btnTerminar.ButtonImage"), System.Drawing.Image)
        Me.btnTerminar.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnTerminar.ButtonShowShadow = True
        Me.btnTerminar.ButtonText = "Termina"
        Me.btnTerminar.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnTerminar.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnTerminar.Dock = CType(resources.GetObject("btnTerminar.Dock"), System.Windows.Forms.DockStyle)
        Me.btnTerminar.Enabled = CType(resources.GetObject("btnTerminar.Enabled"), Boolean)
        Me.btnTerminar.Font = CType(resources.GetObject("btnTerminar.Font"), System.Drawing.Font)
        Me.btnTerminar.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnTerminar.ImeMode = CType(resources.GetObject("btnTerminar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnTerminar.Location = CType(resources.GetObject("btnTerminar.Location"), System.Drawing.Point)
        Me.btnTerminar.Name = "btnTerminar"
        Me.btnTerminar.RightToLeft = CType(resources.GetObject("btnTerminar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnTerminar.Size = CType(resources.GetObject("btnTerminar.Size"), System.Drawing.Size)
        Me.btnTerminar.TabIndex = CType(resources.GetObject("btnTerminar.TabIndex"), Integer)
        Me.btnTerminar.Visible = CType(resources.GetObject("btnTerminar.Visible"), Boolean)
        '
        'txtUsuario
        '
        Me.txtUsuario.AccessibleDescription = resources.GetString("txtUsuario.AccessibleDescription")
        Me.txtUsuario.AccessibleName = resources.GetString("txtUsuario.AccessibleName")
        Me.txtUsuario.Anchor = CType(resources.GetObject("txtUsuario.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtUsuario.AutoSize = CType(resources.GetObject("txtUsuario.AutoSize"), Boolean)
        Me.txtUsuario.BackgroundImage = CType(resources.GetObject("txtUsuario.BackgroundImage"), System.Drawing.Image)
        Me.txtUsuario.Dock = CType(resources.GetObject("txtUsuario.Dock"), System.Windows.Forms.DockStyle)
        Me.txtUsuario.Enabled = CType(resources.GetObject("txtUsuario.Enabled"), Boolean)
        Me.txtUsuario.Font = CType(resources.GetObject("txtUsuario.Font"), System.Drawing.Font)
        Me.txtUsuario.ImeMode = CType(resources.GetObject("txtUsuario.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtUsuario.Location = CType(resources.GetObject("txtUsuario.Location"), System.Drawing.Point)
        Me.txtUsuario.MaxLength = CType(resources.GetObject("txtUsuario.MaxLength"), Integer)
        Me.txtUsuario.Multiline = CType(resources.GetObject("txtUsuario.Multiline"), Boolean)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.PasswordChar = CType(resources.GetObject("txtUsuario.PasswordChar"), Char)
        Me.txtUsuario.RightToLeft = CType(resources.GetObject("txtUsuario.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtUsuario.ScrollBars = CType(resources.GetObject("txtUsuario.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtUsuario.Size = CType(resources.GetObject("txtUsuario.Size"), System.Drawing.Size)
        Me.txtUsuario.TabIndex = CType(resources.GetObject("txtUsuario.TabIndex"), Integer)
        Me.txtUsuario.Text = resources.GetString("txtUsuario.Text")
        Me.txtUsuario.TextAlign = CType(resources.GetObject("txtUsuario.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtUsuario.Visible = CType(resources.GetObject("txtUsuario.Visible"), Boolean)
        Me.txtUsuario.WordWrap = CType(resources.GetObject("txtUsuario.WordWrap"), Boolean)
        '
        'txtContraseña
        '
        Me.txtContraseña.AccessibleDescription = resources.GetString("txtContraseña.AccessibleDescription")
        Me.txtContraseña.AccessibleName = resources.GetString("txtContraseña.AccessibleName")
        Me.txtContraseña.Anchor = CType(resources.GetObject("txtContraseña.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtContraseña.AutoSize = CType(resources.GetObject("txtContraseña.AutoSize"), Boolean)
        Me.txtContraseña.BackgroundImage = CType(resources.GetObject("txtContraseña.BackgroundImage"), System.Drawing.Image)
        Me.txtContraseña.Dock = CType(resources.GetObject("txtContraseña.Dock"), System.Windows.Forms.DockStyle)
        Me.txtContraseña.Enabled = CType(resources.GetObject("txtContraseña.Enabled"), Boolean)
        Me.txtContraseña.Font = CType(resources.GetObject("txtContraseña.Font"), System.Drawing.Font)
        Me.txtContraseña.ImeMode = CType(resources.GetObject("txtContraseña.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtContraseña.Location = CType(resources.GetObject("txtContraseña.Location"), System.Drawing.Point)
        Me.txtContraseña.MaxLength = CType(resources.GetObject("txtContraseña.MaxLength"), Integer)
        Me.txtContraseña.Multiline = CType(resources.GetObject("txtContraseña.Multiline"), Boolean)
        Me.txtContraseña.Name = "txtContraseña"
        Me.txtContraseña.PasswordChar = CType(resources.GetObject("txtContraseña.PasswordChar"), Char)
        Me.txtContraseña.RightToLeft = CType(resources.GetObject("txtContraseña.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtContraseña.ScrollBars = CType(resources.GetObject("txtContraseña.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtContraseña.Size = CType(resources.GetObject("txtContraseña.Size"), System.Drawing.Size)
        Me.txtContraseña.TabIndex = CType(resources.GetObject("txtContraseña.TabIndex"), Integer)
        Me.txtContraseña.Text = resources.GetString("txtContraseña.Text")
        Me.txtContraseña.TextAlign = CType(resources.GetObject("txtContraseña.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtContraseña.Visible = CType(resources.GetObject("txtContraseña.Visible"), Boolean)
        Me.txtContraseña.WordWrap = CType(resources.GetObject("txtContraseña.WordWrap"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'lblAcumulado
        '
        Me.lblAcumulado.AccessibleDescription = resources.GetString("lblAcumulado.AccessibleDescription")
        Me.lblAcumulado.AccessibleName = resources.GetString("lblAcumulado.AccessibleName")
        Me.lblAcumulado.Anchor = CType(resources.GetObject("lblAcumulado.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblAcumulado.AutoSize = CType(resources.GetObject("lblAcumulado.AutoSize"), Boolean)
        Me.lblAcumulado.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblAcumulado.Dock = CType(resources.GetObject("lblAcumulado.Dock"), System.Windows.Forms.DockStyle)
        Me.lblAcumulado.Enabled = CType(resources.GetObject("lblAcumulado.Enabled"), Boolean)
        Me.lblAcumulado.Font = CType(resources.GetObject("lblAcumulado.Font"), System.Drawing.Font)
        Me.lblAcumulado.Image = CType(resources.GetObject("lblAcumulado.Image"), System.Drawing.Image)
        Me.lblAcumulado.ImageAlign = CType(resources.GetObject("lblAcumulado.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblAcumulado.ImageIndex = CType(resources.GetObject("lblAcumulado.ImageIndex"), Integer)
        Me.lblAcumulado.ImeMode = CType(resources.GetObject("lblAcumulado.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblAcumulado.Location = CType(resources.GetObject("lblAcumulado.Location"), System.Drawing.Point)
        Me.lblAcumulado.Name = "lblAcumulado"
        Me.lblAcumulado.RightToLeft = CType(resources.GetObject("lblAcumulado.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblAcumulado.Size = CType(resources.GetObject("lblAcumulado.Size"), System.Drawing.Size)
        Me.lblAcumulado.TabIndex = CType(resources.GetObject("lblAcumulado.TabIndex"), Integer)
        Me.lblAcumulado.Text = resources.GetString("lblAcumulado.Text")
        Me.lblAcumulado.TextAlign = CType(resources.GetObject("lblAcumulado.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblAcumulado.Visible = CType(resources.GetObject("lblAcumulado.Visible"), Boolean)
        '
        'lblDebe
        '
        Me.lblDebe.AccessibleDescription = resources.GetString("lblDebe.AccessibleDescription")
        Me.lblDebe.AccessibleName = resources.GetString("lblDebe.AccessibleName")
        Me.lblDebe.Anchor = CType(resources.GetObject("lblDebe.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDebe.AutoSize = CType(resources.GetObject("lblDebe.AutoSize"), Boolean)
        Me.lblDebe.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblDebe.Dock = CType(resources.GetObject("lblDebe.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDebe.Enabled = CType(resources.GetObject("lblDebe.Enabled"), Boolean)
        Me.lblDebe.Font = CType(resources.GetObject("lblDebe.Font"), System.Drawing.Font)
        Me.lblDebe.ForeColor = System.Drawing.Color.Red
        Me.lblDebe.Image = CType(resources.GetObject("lblDebe.Image"), System.Drawing.Image)
        Me.lblDebe.ImageAlign = CType(resources.GetObject("lblDebe.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDebe.ImageIndex = CType(resources.GetObject("lblDebe.ImageIndex"), Integer)
        Me.lblDebe.ImeMode = CType(resources.GetObject("lblDebe.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDebe.Location = CType(resources.GetObject("lblDebe.Location"), System.Drawing.Point)
        Me.lblDebe.Name = "lblDebe"
        Me.lblDebe.RightToLeft = CType(resources.GetObject("lblDebe.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDebe.Size = CType(resources.GetObject("lblDebe.Size"), System.Drawing.Size)
        Me.lblDebe.TabIndex = CType(resources.GetObject("lblDebe.TabIndex"), Integer)
        Me.lblDebe.Text = resources.GetString("lblDebe.Text")
        Me.lblDebe.TextAlign = CType(resources.GetObject("lblDebe.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDebe.Visible = CType(resources.GetObject("lblDebe.Visible"), Boolean)
        '
        'lblInicio
        '
        Me.lblInicio.AccessibleDescription = resources.GetString("lblInicio.AccessibleDescription")
        Me.lblInicio.AccessibleName = resources.GetString("lblInicio.AccessibleName")
        Me.lblInicio.Anchor = CType(resources.GetObject("lblInicio.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblInicio.AutoSize = CType(resources.GetObject("lblInicio.AutoSize"), Boolean)
        Me.lblInicio.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblInicio.Dock = CType(resources.GetObject("lblInicio.Dock"), System.Windows.Forms.DockStyle)
        Me.lblInicio.Enabled = CType(resources.GetObject("lblInicio.Enabled"), Boolean)
        Me.lblInicio.Font = CType(resources.GetObject("lblInicio.Font"), System.Drawing.Font)
        Me.lblInicio.Image = CType(resources.GetObject("lblInicio.Image"), System.Drawing.Image)
        Me.lblInicio.ImageAlign = CType(resources.GetObject("lblInicio.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblInicio.ImageIndex = CType(resources.GetObject("lblInicio.ImageIndex"), Integer)
        Me.lblInicio.ImeMode = CType(resources.GetObject("lblInicio.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblInicio.Location = CType(resources.GetObject("lblInicio.Location"), System.Drawing.Point)
        Me.lblInicio.Name = "lblInicio"
        Me.lblInicio.RightToLeft = CType(resources.GetObject("lblInicio.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblInicio.Size = CType(resources.GetObject("lblInicio.Size"), System.Drawing.Size)
        Me.lblInicio.TabIndex = CType(resources.GetObject("lblInicio.TabIndex"), Integer)
        Me.lblInicio.Text = resources.GetString("lblInicio.Text")
        Me.lblInicio.TextAlign = CType(resources.GetObject("lblInicio.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblInicio.Visible = CType(resources.GetObject("lblInicio.Visible"), Boolean)
        '
        'lblNombre
        '
        Me.lblNombre.AccessibleDescription = resources.GetString("lblNombre.AccessibleDescription")
        Me.lblNombre.AccessibleName = resources.GetString("lblNombre.AccessibleName")
        Me.lblNombre.Anchor = CType(resources.GetObject("lblNombre.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNombre.AutoSize = CType(resources.GetObject("lblNombre.AutoSize"), Boolean)
        Me.lblNombre.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblNombre.Dock = CType(resources.GetObject("lblNombre.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNombre.Enabled = CType(resources.GetObject("lblNombre.Enabled"), Boolean)
        Me.lblNombre.Font = CType(resources.GetObject("lblNombre.Font"), System.Drawing.Font)
        Me.lblNombre.Image = CType(resources.GetObject("lblNombre.Image"), System.Drawing.Image)
        Me.lblNombre.ImageAlign = CType(resources.GetObject("lblNombre.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNombre.ImageIndex = CType(resources.GetObject("lblNombre.ImageIndex"), Integer)
        Me.lblNombre.ImeMode = CType(resources.GetObject("lblNombre.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNombre.Location = CType(resources.GetObject("lblNombre.Location"), System.Drawing.Point)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.RightToLeft = CType(resources.GetObject("lblNombre.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNombre.Size = CType(resources.GetObject("lblNombre.Size"), System.Drawing.Size)
        Me.lblNombre.TabIndex = CType(resources.GetObject("lblNombre.TabIndex"), Integer)
        Me.lblNombre.Text = resources.GetString("lblNombre.Text")
        Me.lblNombre.TextAlign = CType(resources.GetObject("lblNombre.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNombre.Visible = CType(resources.GetObject("lblNombre.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'tmrTiempo
        '
        Me.tmrTiempo.Enabled = True
        Me.tmrTiempo.Interval = 1000
        '
        'btnSalir
        '
        Me.btnSalir.AccessibleDescription = resources.GetString("btnSalir.AccessibleDescription")
        Me.btnSalir.AccessibleName = resources.GetString("btnSalir.AccessibleName")
        Me.btnSalir.Anchor = CType(resources.GetObject("btnSalir.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnSalir.BackgroundImage = CType(resources.GetObject("btnSalir.BackgroundImage"), System.Drawing.Image)
        Me.btnSalir.Dock = CType(resources.GetObject("btnSalir.Dock"), System.Windows.Forms.DockStyle)
        Me.btnSalir.Enabled = CType(resources.GetObject("btnSalir.Enabled"), Boolean)
        Me.btnSalir.FlatStyle = CType(resources.GetObject("btnSalir.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnSalir.Font = CType(resources.GetObject("btnSalir.Font"), System.Drawing.Font)
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.ImageAlign = CType(resources.GetObject("btnSalir.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnSalir.ImageIndex = CType(resources.GetObject("btnSalir.ImageIndex"), Integer)
        Me.btnSalir.ImeMode = CType(resources.GetObject("btnSalir.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnSalir.Location = CType(resources.GetObject("btnSalir.Location"), System.Drawing.Point)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.RightToLeft = CType(resources.GetObject("btnSalir.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnSalir.Size = CType(resources.GetObject("btnSalir.Size"), System.Drawing.Size)
        Me.btnSalir.TabIndex = CType(resources.GetObject("btnSalir.TabIndex"), Integer)
        Me.btnSalir.Text = resources.GetString("btnSalir.Text")
        Me.btnSalir.TextAlign = CType(resources.GetObject("btnSalir.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnSalir.Visible = CType(resources.GetObject("btnSalir.Visible"), Boolean)
        '
        'frmCiberControl
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.GroupBox1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmCiberControl"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents txtContraseña As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents btnIniciar As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnTerminar As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents lblDebe As System.Windows.Forms.Label
    Friend WithEvents lblAcumulado As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents radDesbloquea As System.Windows.Forms.RadioButton
    Friend WithEvents radBloquea As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSalir As System.Windows.Forms.Button
    Friend WithEvents lcdStatus As MatrixLib.MatrixControl
    Friend WithEvents lcdControl As MatrixLib.MatrixControl
    Friend WithEvents tmrTiempo As System.Windows.Forms.Timer
    Friend WithEvents lblInicio As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
