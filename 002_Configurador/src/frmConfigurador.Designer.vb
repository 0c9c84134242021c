Partial Class frmConfigurador
    Inherits System.Windows.Forms.Form

    'Form1 reemplaza al método Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnGraba As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnSalir As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents txtServidor As System.Windows.Forms.TextBox
    Friend WithEvents txtUsuario As System.Windows.Forms.TextBox
    Friend WithEvents txtContraseña As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmConfigurador))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtServidor = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUsuario = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtContraseña = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnGraba = New mkccontrols.windows.forms.control.mkc_Button()
        Me.btnSalir = New mkccontrols.windows.forms.control.mkc_Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSalir)
        Me.GroupBox1.Controls.Add(Me.btnGraba)
        Me.GroupBox1.Controls.Add(Me.txtContraseña)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtUsuario)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtServidor)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 96)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtServidor
        '
        Me.txtServidor.Location = New System.Drawing.Point(72, 16)
        Me.txtServidor.MaxLength = 20
        Me.txtServidor.Name = "txtServidor"
        Me.txtServidor.Size = New System.Drawing.Size(144, 20)
        Me.txtServidor.TabIndex = 25
        Me.txtServidor.Text = "localhost"
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(8, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Servidor"
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(72, 40)
        Me.txtUsuario.MaxLength = 20
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(144, 20)
        Me.txtUsuario.TabIndex = 27
        Me.txtUsuario.Text = "root"
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Location = New System.Drawing.Point(8, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Usuario"
        '
        'txtContraseña
        '
        Me.txtContraseña.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtContraseña.Location = New System.Drawing.Point(72, 64)
        Me.txtContraseña.MaxLength = 20
        Me.txtContraseña.Name = "txtContraseña"
        Me.txtContraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.txtContraseña.Size = New System.Drawing.Size(144, 20)
        Me.txtContraseña.TabIndex = 29
        Me.txtContraseña.Text = ""
        '
        'Label3
        '
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Location = New System.Drawing.Point(8, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Contraseña"
        '
        'btnGraba
        '
        Me.btnGraba.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnGraba.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGraba.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGraba.ButtonImage = CType(resources.GetObject("btnGraba.ButtonImage"), System.Drawing.Image)
        Me.btnGraba.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnGraba.ButtonShowShadow = True
        Me.btnGraba.ButtonText = "Crea Tablas"
        Me.btnGraba.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGraba.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnGraba.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGraba.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnGraba.Location = New System.Drawing.Point(225, 18)
        Me.btnGraba.Name = "btnGraba"
        Me.btnGraba.Size = New System.Drawing.Size(56, 64)
        Me.btnGraba.TabIndex = 31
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
        Me.btnSalir.Location = New System.Drawing.Point(281, 18)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(56, 64)
        Me.btnSalir.TabIndex = 47
        '
        'frmConfigurador
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(362, 112)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmConfigurador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurador - CiberControl 2k5"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
