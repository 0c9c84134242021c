Partial Class frmBusca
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtUltimo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtRepetir As System.Windows.Forms.TextBox
    Friend WithEvents txtContraseña As System.Windows.Forms.TextBox
    Friend WithEvents txtAcumulado As System.Windows.Forms.TextBox
    Friend WithEvents txtDebe As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents lblTituloDebe As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBusca))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txtUltimo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtRepetir = New System.Windows.Forms.TextBox()
        Me.txtContraseña = New System.Windows.Forms.TextBox()
        Me.txtAcumulado = New System.Windows.Forms.TextBox()
        Me.txtDebe = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.lblTituloDebe = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(72, 200)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(104, 16)
        Me.CheckBox1.TabIndex = 47
        Me.CheckBox1.Text = "Ver Contraseña"
        '
        'txtUltimo
        '
        Me.txtUltimo.Location = New System.Drawing.Point(72, 128)
        Me.txtUltimo.MaxLength = 5
        Me.txtUltimo.Name = "txtUltimo"
        Me.txtUltimo.ReadOnly = True
        Me.txtUltimo.Size = New System.Drawing.Size(144, 20)
        Me.txtUltimo.TabIndex = 44
        Me.txtUltimo.Text = ""
        '
        'Label7
        '
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Location = New System.Drawing.Point(8, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 55
        Me.Label7.Text = "Ult. Acceso"
        '
        'txtRepetir
        '
        Me.txtRepetir.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtRepetir.Location = New System.Drawing.Point(72, 176)
        Me.txtRepetir.MaxLength = 20
        Me.txtRepetir.Name = "txtRepetir"
        Me.txtRepetir.PasswordChar = "l"
        Me.txtRepetir.ReadOnly = True
        Me.txtRepetir.Size = New System.Drawing.Size(144, 20)
        Me.txtRepetir.TabIndex = 46
        Me.txtRepetir.Text = ""
        '
        'txtContraseña
        '
        Me.txtContraseña.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtContraseña.Location = New System.Drawing.Point(72, 152)
        Me.txtContraseña.MaxLength = 20
        Me.txtContraseña.Name = "txtContraseña"
        Me.txtContraseña.PasswordChar = "l"
        Me.txtContraseña.ReadOnly = True
        Me.txtContraseña.Size = New System.Drawing.Size(144, 20)
        Me.txtContraseña.TabIndex = 45
        Me.txtContraseña.Text = ""
        '
        'txtAcumulado
        '
        Me.txtAcumulado.Location = New System.Drawing.Point(72, 104)
        Me.txtAcumulado.MaxLength = 10
        Me.txtAcumulado.Name = "txtAcumulado"
        Me.txtAcumulado.ReadOnly = True
        Me.txtAcumulado.Size = New System.Drawing.Size(64, 20)
        Me.txtAcumulado.TabIndex = 43
        Me.txtAcumulado.Text = ""
        '
        'txtDebe
        '
        Me.txtDebe.Location = New System.Drawing.Point(72, 80)
        Me.txtDebe.MaxLength = 10
        Me.txtDebe.Name = "txtDebe"
        Me.txtDebe.ReadOnly = True
        Me.txtDebe.Size = New System.Drawing.Size(64, 20)
        Me.txtDebe.TabIndex = 42
        Me.txtDebe.Text = ""
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(72, 56)
        Me.txtEmail.MaxLength = 20
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(144, 20)
        Me.txtEmail.TabIndex = 41
        Me.txtEmail.Text = ""
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(72, 32)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.ReadOnly = True
        Me.txtNombre.Size = New System.Drawing.Size(288, 20)
        Me.txtNombre.TabIndex = 40
        Me.txtNombre.Text = ""
        '
        'Label5
        '
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label5.Location = New System.Drawing.Point(8, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Repetir"
        '
        'Label4
        '
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label4.Location = New System.Drawing.Point(8, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Contraseña"
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(72, 8)
        Me.txtUsuario.MaxLength = 20
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.ReadOnly = True
        Me.txtUsuario.Size = New System.Drawing.Size(144, 20)
        Me.txtUsuario.TabIndex = 39
        Me.txtUsuario.Text = ""
        '
        'lblTituloDebe
        '
        Me.lblTituloDebe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblTituloDebe.Location = New System.Drawing.Point(8, 80)
        Me.lblTituloDebe.Name = "lblTituloDebe"
        Me.lblTituloDebe.Size = New System.Drawing.Size(64, 16)
        Me.lblTituloDebe.TabIndex = 52
        Me.lblTituloDebe.Text = "Debe"
        '
        'Label6
        '
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.Location = New System.Drawing.Point(8, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 51
        Me.Label6.Text = "Acumulado"
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "E-Mail"
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Nombre"
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Usuario"
        '
        'frmBusca
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(370, 224)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.CheckBox1, Me.txtUltimo, Me.Label7, Me.txtRepetir, Me.txtContraseña, Me.txtAcumulado, Me.txtDebe, Me.txtEmail, Me.txtNombre, Me.Label5, Me.Label4, Me.txtUsuario, Me.lblTituloDebe, Me.Label6, Me.Label3, Me.Label2, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBusca"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cliente . . ."
        Me.ResumeLayout(False)

    End Sub

End Class
