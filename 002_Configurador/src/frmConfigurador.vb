''' <summary>
''' Collects the server, user and password, checks the first two, asks for confirmation and then
''' copies the values into the module fields before calling Conecta. Salir closes the form and ends
''' the process.
''' </summary>
Public Class frmConfigurador

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Close()
        Me.Dispose()
        End
    End Sub

    Private Sub btnGraba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraba.Click
        'Graba la base de datos
        If txtServidor.Text = "" Then
            MessageBox.Show("Falta Servidor", "CiberControl 2k5")
            txtServidor.Focus()
            Exit Sub
        End If
        If txtUsuario.Text = "" Then
            MessageBox.Show("Falta Usuario", "CiberControl 2k5")
            txtUsuario.Focus()
            Exit Sub
        End If
        '
        If MessageBox.Show("Realizar esta operación eliminará por completo todos" + vbCrLf + "los datos de la base de datos de Cibercontrol 2k5." + vbCrLf + "Esta seguro de crear las tablas", _
                         "Importante . . .", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            vgServidor = txtServidor.Text
            vgDataBase = "CiberControl_2k5"
            vgLogin = txtUsuario.Text
            vgPassword = txtContraseña.Text
            Conecta()
        End If
    End Sub
End Class
