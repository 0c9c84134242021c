Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTituloDebe As System.Windows.Forms.Label
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtDebe As System.Windows.Forms.TextBox
    Friend WithEvents txtAcumulado As System.Windows.Forms.TextBox
    Friend WithEvents txtContraseña As System.Windows.Forms.TextBox
    Friend WithEvents txtRepetir As System.Windows.Forms.TextBox
    Friend WithEvents txtUltimo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnAnterior As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnUltimo As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnSiguiente As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnPrimero As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents lbStatus As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents btnCancela As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnGraba As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnNuevo As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnModifica As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnEliminar As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnSalir As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents gpoOrden As System.Windows.Forms.GroupBox
    Friend WithEvents gpoUsuario As System.Windows.Forms.GroupBox
    Friend WithEvents btnBusca As mkccontrols.windows.forms.control.mkc_Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmClientes))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnCancela = New mkccontrols.windows.forms.control.mkc_Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.btnGraba = New mkccontrols.windows.forms.control.mkc_Button
        Me.txtUltimo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRepetir = New System.Windows.Forms.TextBox
        Me.txtContraseña = New System.Windows.Forms.TextBox
        Me.txtAcumulado = New System.Windows.Forms.TextBox
        Me.txtDebe = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtUsuario = New System.Windows.Forms.TextBox
        Me.lblTituloDebe = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnAnterior = New mkccontrols.windows.forms.control.mkc_Button
        Me.btnUltimo = New mkccontrols.windows.forms.control.mkc_Button
        Me.btnSiguiente = New mkccontrols.windows.forms.control.mkc_Button
        Me.btnPrimero = New mkccontrols.windows.forms.control.mkc_Button
        Me.lbStatus = New System.Windows.Forms.Label
        Me.btnNuevo = New mkccontrols.windows.forms.control.mkc_Button
        Me.btnModifica = New mkccontrols.windows.forms.control.mkc_Button
        Me.btnEliminar = New mkccontrols.windows.forms.control.mkc_Button
        Me.gpoOrden = New System.Windows.Forms.GroupBox
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.gpoUsuario = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.btnBusca = New mkccontrols.windows.forms.control.mkc_Button
        Me.btnSalir = New mkccontrols.windows.forms.control.mkc_Button
        Me.GroupBox1.SuspendLayout()
        Me.gpoOrden.SuspendLayout()
        Me.gpoUsuario.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnCancela)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.btnGraba)
        Me.GroupBox1.Controls.Add(Me.txtUltimo)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtRepetir)
        Me.GroupBox1.Controls.Add(Me.txtContraseña)
        Me.GroupBox1.Controls.Add(Me.txtAcumulado)
        Me.GroupBox1.Controls.Add(Me.txtDebe)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Me.txtNombre)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtUsuario)
        Me.GroupBox1.Controls.Add(Me.lblTituloDebe)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 232)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos"
        '
        'btnCancela
        '
        Me.btnCancela.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnCancela.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancela.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancela.ButtonImage = CType(resources.GetObject("btnCancela.ButtonImage"), System.Drawing.Image)
        Me.btnCancela.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancela.ButtonShowShadow = True
        Me.btnCancela.ButtonText = "Cancela Operación"
        Me.btnCancela.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCancela.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnCancela.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancela.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnCancela.Location = New System.Drawing.Point(240, 168)
        Me.btnCancela.Name = "btnCancela"
        Me.btnCancela.Size = New System.Drawing.Size(56, 56)
        Me.btnCancela.TabIndex = 39
        Me.btnCancela.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(72, 208)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(104, 16)
        Me.CheckBox1.TabIndex = 8
        Me.CheckBox1.Text = "Ver Contraseña"
        '
        'btnGraba
        '
        Me.btnGraba.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnGraba.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGraba.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGraba.ButtonImage = CType(resources.GetObject("btnGraba.ButtonImage"), System.Drawing.Image)
        Me.btnGraba.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnGraba.ButtonShowShadow = True
        Me.btnGraba.ButtonText = "Graba"
        Me.btnGraba.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGraba.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnGraba.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGraba.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnGraba.Location = New System.Drawing.Point(304, 168)
        Me.btnGraba.Name = "btnGraba"
        Me.btnGraba.Size = New System.Drawing.Size(56, 56)
        Me.btnGraba.TabIndex = 9
        Me.btnGraba.Visible = False
        '
        'txtUltimo
        '
        Me.txtUltimo.Location = New System.Drawing.Point(72, 136)
        Me.txtUltimo.MaxLength = 5
        Me.txtUltimo.Name = "txtUltimo"
        Me.txtUltimo.ReadOnly = True
        Me.txtUltimo.Size = New System.Drawing.Size(144, 20)
        Me.txtUltimo.TabIndex = 5
        Me.txtUltimo.Text = ""
        '
        'Label7
        '
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Location = New System.Drawing.Point(8, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Ult. Acceso"
        '
        'txtRepetir
        '
        Me.txtRepetir.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtRepetir.Location = New System.Drawing.Point(72, 184)
        Me.txtRepetir.MaxLength = 20
        Me.txtRepetir.Name = "txtRepetir"
        Me.txtRepetir.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.txtRepetir.Size = New System.Drawing.Size(144, 20)
        Me.txtRepetir.TabIndex = 7
        Me.txtRepetir.Text = ""
        '
        'txtContraseña
        '
        Me.txtContraseña.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtContraseña.Location = New System.Drawing.Point(72, 160)
        Me.txtContraseña.MaxLength = 20
        Me.txtContraseña.Name = "txtContraseña"
        Me.txtContraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.txtContraseña.Size = New System.Drawing.Size(144, 20)
        Me.txtContraseña.TabIndex = 6
        Me.txtContraseña.Text = ""
        '
        'txtAcumulado
        '
        Me.txtAcumulado.Location = New System.Drawing.Point(72, 110)
        Me.txtAcumulado.MaxLength = 10
        Me.txtAcumulado.Name = "txtAcumulado"
        Me.txtAcumulado.Size = New System.Drawing.Size(64, 20)
        Me.txtAcumulado.TabIndex = 4
        Me.txtAcumulado.Text = ""
        '
        'txtDebe
        '
        Me.txtDebe.Location = New System.Drawing.Point(72, 86)
        Me.txtDebe.MaxLength = 10
        Me.txtDebe.Name = "txtDebe"
        Me.txtDebe.Size = New System.Drawing.Size(64, 20)
        Me.txtDebe.TabIndex = 3
        Me.txtDebe.Text = ""
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(72, 64)
        Me.txtEmail.MaxLength = 20
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(144, 20)
        Me.txtEmail.TabIndex = 2
        Me.txtEmail.Text = ""
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(72, 40)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(288, 20)
        Me.txtNombre.TabIndex = 1
        Me.txtNombre.Text = ""
        '
        'Label5
        '
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label5.Location = New System.Drawing.Point(8, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Repetir"
        '
        'Label4
        '
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label4.Location = New System.Drawing.Point(8, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Contraseña"
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(72, 16)
        Me.txtUsuario.MaxLength = 20
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(144, 20)
        Me.txtUsuario.TabIndex = 0
        Me.txtUsuario.Text = ""
        '
        'lblTituloDebe
        '
        Me.lblTituloDebe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblTituloDebe.Location = New System.Drawing.Point(8, 88)
        Me.lblTituloDebe.Name = "lblTituloDebe"
        Me.lblTituloDebe.Size = New System.Drawing.Size(64, 16)
        Me.lblTituloDebe.TabIndex = 28
        Me.lblTituloDebe.Text = "Debe"
        '
        'Label6
        '
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.Location = New System.Drawing.Point(8, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Acumulado"
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Location = New System.Drawing.Point(8, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "E-Mail"
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Location = New System.Drawing.Point(8, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Nombre"
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(8, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Usuario"
        '
        'btnAnterior
        '
        Me.btnAnterior.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnAnterior.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnterior.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAnterior.ButtonImage = CType(resources.GetObject("btnAnterior.ButtonImage"), System.Drawing.Image)
        Me.btnAnterior.ButtonImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAnterior.ButtonShowShadow = True
        Me.btnAnterior.ButtonText = ""
        Me.btnAnterior.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAnterior.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnAnterior.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnterior.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnAnterior.Location = New System.Drawing.Point(40, 272)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(24, 24)
        Me.btnAnterior.TabIndex = 11
        '
        'btnUltimo
        '
        Me.btnUltimo.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnUltimo.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUltimo.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUltimo.ButtonImage = CType(resources.GetObject("btnUltimo.ButtonImage"), System.Drawing.Image)
        Me.btnUltimo.ButtonImageAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUltimo.ButtonShowShadow = True
        Me.btnUltimo.ButtonText = ""
        Me.btnUltimo.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUltimo.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnUltimo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUltimo.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnUltimo.Location = New System.Drawing.Point(104, 272)
        Me.btnUltimo.Name = "btnUltimo"
        Me.btnUltimo.Size = New System.Drawing.Size(24, 24)
        Me.btnUltimo.TabIndex = 13
        '
        'btnSiguiente
        '
        Me.btnSiguiente.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnSiguiente.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSiguiente.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSiguiente.ButtonImage = CType(resources.GetObject("btnSiguiente.ButtonImage"), System.Drawing.Image)
        Me.btnSiguiente.ButtonImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSiguiente.ButtonShowShadow = True
        Me.btnSiguiente.ButtonText = ""
        Me.btnSiguiente.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSiguiente.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnSiguiente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSiguiente.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnSiguiente.Location = New System.Drawing.Point(72, 272)
        Me.btnSiguiente.Name = "btnSiguiente"
        Me.btnSiguiente.Size = New System.Drawing.Size(24, 24)
        Me.btnSiguiente.TabIndex = 12
        '
        'btnPrimero
        '
        Me.btnPrimero.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnPrimero.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrimero.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrimero.ButtonImage = CType(resources.GetObject("btnPrimero.ButtonImage"), System.Drawing.Image)
        Me.btnPrimero.ButtonImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnPrimero.ButtonShowShadow = True
        Me.btnPrimero.ButtonText = ""
        Me.btnPrimero.ButtonTextAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrimero.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnPrimero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrimero.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnPrimero.Location = New System.Drawing.Point(8, 272)
        Me.btnPrimero.Name = "btnPrimero"
        Me.btnPrimero.Size = New System.Drawing.Size(24, 24)
        Me.btnPrimero.TabIndex = 10
        '
        'lbStatus
        '
        Me.lbStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbStatus.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbStatus.Location = New System.Drawing.Point(8, 248)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(120, 16)
        Me.lbStatus.TabIndex = 43
        Me.lbStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNuevo
        '
        Me.btnNuevo.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnNuevo.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNuevo.ButtonImage = CType(resources.GetObject("btnNuevo.ButtonImage"), System.Drawing.Image)
        Me.btnNuevo.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnNuevo.ButtonShowShadow = True
        Me.btnNuevo.ButtonText = "Nuevo"
        Me.btnNuevo.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnNuevo.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnNuevo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuevo.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnNuevo.Location = New System.Drawing.Point(256, 248)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(48, 48)
        Me.btnNuevo.TabIndex = 14
        '
        'btnModifica
        '
        Me.btnModifica.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnModifica.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModifica.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnModifica.ButtonImage = CType(resources.GetObject("btnModifica.ButtonImage"), System.Drawing.Image)
        Me.btnModifica.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnModifica.ButtonShowShadow = True
        Me.btnModifica.ButtonText = "Modifica"
        Me.btnModifica.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnModifica.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnModifica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModifica.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnModifica.Location = New System.Drawing.Point(312, 248)
        Me.btnModifica.Name = "btnModifica"
        Me.btnModifica.Size = New System.Drawing.Size(48, 48)
        Me.btnModifica.TabIndex = 15
        '
        'btnEliminar
        '
        Me.btnEliminar.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnEliminar.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnEliminar.ButtonImage = CType(resources.GetObject("btnEliminar.ButtonImage"), System.Drawing.Image)
        Me.btnEliminar.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnEliminar.ButtonShowShadow = True
        Me.btnEliminar.ButtonText = "Elminar"
        Me.btnEliminar.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEliminar.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnEliminar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEliminar.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnEliminar.Location = New System.Drawing.Point(368, 248)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(48, 48)
        Me.btnEliminar.TabIndex = 16
        '
        'gpoOrden
        '
        Me.gpoOrden.Controls.Add(Me.RadioButton6)
        Me.gpoOrden.Controls.Add(Me.RadioButton5)
        Me.gpoOrden.Controls.Add(Me.RadioButton4)
        Me.gpoOrden.Controls.Add(Me.RadioButton3)
        Me.gpoOrden.Controls.Add(Me.RadioButton2)
        Me.gpoOrden.Controls.Add(Me.RadioButton1)
        Me.gpoOrden.Location = New System.Drawing.Point(384, 8)
        Me.gpoOrden.Name = "gpoOrden"
        Me.gpoOrden.Size = New System.Drawing.Size(96, 160)
        Me.gpoOrden.TabIndex = 44
        Me.gpoOrden.TabStop = False
        Me.gpoOrden.Text = "Orden"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(8, 136)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(80, 16)
        Me.RadioButton6.TabIndex = 11
        Me.RadioButton6.Text = "Captura"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(8, 112)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(80, 16)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.Text = "Ult. Acceso"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(8, 88)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(80, 16)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.Text = "Acumulado"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(8, 64)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(56, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "Debe"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(64, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Nombre"
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(64, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "Usuario"
        '
        'gpoUsuario
        '
        Me.gpoUsuario.Controls.Add(Me.TextBox1)
        Me.gpoUsuario.Controls.Add(Me.btnBusca)
        Me.gpoUsuario.Location = New System.Drawing.Point(384, 176)
        Me.gpoUsuario.Name = "gpoUsuario"
        Me.gpoUsuario.Size = New System.Drawing.Size(96, 64)
        Me.gpoUsuario.TabIndex = 45
        Me.gpoUsuario.TabStop = False
        Me.gpoUsuario.Text = "Buscar Usuario"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(8, 32)
        Me.TextBox1.MaxLength = 15
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = ""
        '
        'btnBusca
        '
        Me.btnBusca.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnBusca.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBusca.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBusca.ButtonImage = CType(resources.GetObject("btnBusca.ButtonImage"), System.Drawing.Image)
        Me.btnBusca.ButtonImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBusca.ButtonShowShadow = True
        Me.btnBusca.ButtonText = ""
        Me.btnBusca.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBusca.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnBusca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBusca.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnBusca.Location = New System.Drawing.Point(73, 12)
        Me.btnBusca.Name = "btnBusca"
        Me.btnBusca.Size = New System.Drawing.Size(16, 16)
        Me.btnBusca.TabIndex = 47
        '
        'btnSalir
        '
        Me.btnSalir.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnSalir.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalir.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSalir.ButtonImage = CType(resources.GetObject("btnSalir.ButtonImage"), System.Drawing.Image)
        Me.btnSalir.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnSalir.ButtonShowShadow = True
        Me.btnSalir.ButtonText = "Salir"
        Me.btnSalir.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSalir.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnSalir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalir.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnSalir.Location = New System.Drawing.Point(424, 248)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(48, 48)
        Me.btnSalir.TabIndex = 46
        '
        'frmClientes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(490, 304)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.gpoUsuario)
        Me.Controls.Add(Me.gpoOrden)
        Me.Controls.Add(Me.btnEliminar)
        Me.Controls.Add(Me.btnModifica)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.btnAnterior)
        Me.Controls.Add(Me.btnUltimo)
        Me.Controls.Add(Me.btnSiguiente)
        Me.Controls.Add(Me.btnPrimero)
        Me.Controls.Add(Me.lbStatus)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmClientes"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clientes"
        Me.GroupBox1.ResumeLayout(False)
        Me.gpoOrden.ResumeLayout(False)
        Me.gpoUsuario.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
