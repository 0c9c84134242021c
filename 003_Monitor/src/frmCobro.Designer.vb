Partial Class frmCobro

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnLiquidar As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents btnCancelar As mkccontrols.windows.forms.control.mkc_Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lcdCobro As MatrixLib.MatrixControl
    Friend WithEvents lblTituloDebe As System.Windows.Forms.Label
    Friend WithEvents lblDebe As System.Windows.Forms.Label
    Friend WithEvents chkAplicar As System.Windows.Forms.CheckBox
    Friend WithEvents chkDebe As System.Windows.Forms.CheckBox
    Friend WithEvents txtOtroTotal As System.Windows.Forms.TextBox


    ' the container is used to store the components present on the form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCobro))
        Me.btnLiquidar = New mkccontrols.windows.forms.control.mkc_Button
        Me.btnCancelar = New mkccontrols.windows.forms.control.mkc_Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblTituloDebe = New System.Windows.Forms.Label
        Me.lblDebe = New System.Windows.Forms.Label
        Me.lblUsuario = New System.Windows.Forms.Label
        Me.lblNombre = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lcdCobro = New MatrixLib.MatrixControl
        Me.chkAplicar = New System.Windows.Forms.CheckBox
        Me.txtOtroTotal = New System.Windows.Forms.TextBox
        Me.chkDebe = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnLiquidar
        '
        Me.btnLiquidar.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnLiquidar.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLiquidar.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnLiquidar.ButtonImage = CType(resources.GetObject("btnLiquidar.ButtonImage"), System.Drawing.Image)
        Me.btnLiquidar.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnLiquidar.ButtonShowShadow = True
        Me.btnLiquidar.ButtonText = "Liquidar"
        Me.btnLiquidar.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnLiquidar.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnLiquidar.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnLiquidar.Location = New System.Drawing.Point(264, 160)
        Me.btnLiquidar.Name = "btnLiquidar"
        Me.btnLiquidar.Size = New System.Drawing.Size(50, 48)
        Me.btnLiquidar.TabIndex = 1
        '
        'btnCancelar
        '
        Me.btnCancelar.BorderColor = System.Drawing.SystemColors.Highlight
        Me.btnCancelar.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ButtonForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancelar.ButtonImage = CType(resources.GetObject("btnCancelar.ButtonImage"), System.Drawing.Image)
        Me.btnCancelar.ButtonImageAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelar.ButtonShowShadow = True
        Me.btnCancelar.ButtonText = "Cancelar"
        Me.btnCancelar.ButtonTextAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCancelar.ButtonTransparentColor = System.Drawing.Color.Empty
        Me.btnCancelar.HighlightBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.btnCancelar.Location = New System.Drawing.Point(192, 160)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(51, 48)
        Me.btnCancelar.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblEmail)
        Me.GroupBox1.Controls.Add(Me.lblTituloDebe)
        Me.GroupBox1.Controls.Add(Me.lblDebe)
        Me.GroupBox1.Controls.Add(Me.lblUsuario)
        Me.GroupBox1.Controls.Add(Me.lblNombre)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lcdCobro)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(7, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(308, 142)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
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
        'lblTituloDebe
        '
        Me.lblTituloDebe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblTituloDebe.Location = New System.Drawing.Point(8, 88)
        Me.lblTituloDebe.Name = "lblTituloDebe"
        Me.lblTituloDebe.Size = New System.Drawing.Size(64, 16)
        Me.lblTituloDebe.TabIndex = 23
        Me.lblTituloDebe.Text = "Debe"
        '
        'lblDebe
        '
        Me.lblDebe.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblDebe.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblDebe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblDebe.ForeColor = System.Drawing.Color.Red
        Me.lblDebe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDebe.Location = New System.Drawing.Point(72, 88)
        Me.lblDebe.Name = "lblDebe"
        Me.lblDebe.Size = New System.Drawing.Size(96, 16)
        Me.lblDebe.TabIndex = 3
        Me.lblDebe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'lcdCobro
        '
        Me.lcdCobro.Direction = MatrixLib.ScrollDirection.Left
        Me.lcdCobro.Location = New System.Drawing.Point(8, 112)
        Me.lcdCobro.Name = "lcdCobro"
        Me.lcdCobro.Size = New System.Drawing.Size(1376, 22)
        Me.lcdCobro.TabIndex = 10
        '
        'chkAplicar
        '
        Me.chkAplicar.Location = New System.Drawing.Point(8, 162)
        Me.chkAplicar.Name = "chkAplicar"
        Me.chkAplicar.Size = New System.Drawing.Size(112, 16)
        Me.chkAplicar.TabIndex = 26
        Me.chkAplicar.Text = "Aplicar otro total"
        '
        'txtOtroTotal
        '
        Me.txtOtroTotal.Location = New System.Drawing.Point(112, 160)
        Me.txtOtroTotal.MaxLength = 5
        Me.txtOtroTotal.Name = "txtOtroTotal"
        Me.txtOtroTotal.Size = New System.Drawing.Size(56, 20)
        Me.txtOtroTotal.TabIndex = 27
        Me.txtOtroTotal.Text = "0"
        Me.txtOtroTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkDebe
        '
        Me.chkDebe.Location = New System.Drawing.Point(8, 192)
        Me.chkDebe.Name = "chkDebe"
        Me.chkDebe.Size = New System.Drawing.Size(160, 16)
        Me.chkDebe.TabIndex = 28
        Me.chkDebe.Text = "El usuario debe este total"
        '
        'frmCobro
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(322, 216)
        Me.Controls.Add(Me.chkDebe)
        Me.Controls.Add(Me.txtOtroTotal)
        Me.Controls.Add(Me.chkAplicar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnLiquidar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCobro"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Liquidar equipo . . ."
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
