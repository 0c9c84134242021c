' Shows one user record taken from RowBusca in text boxes and lets a checkbox switch the two
' password boxes between plain text and a masked look. The load handler fills the boxes, and the
' checkbox handler always changes both password boxes together.
Option Strict Off
Option Explicit On

Public Class frmBusca

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmBusca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' RowBusca must already hold a row when the form loads, and Option Strict Off lets each
        ' Object value go straight into Text.
        txtUsuario.Text = RowBusca.Item("nick")
        txtNombre.Text = RowBusca.Item("nombre")
        txtEmail.Text = RowBusca.Item("email")
        txtDebe.Text = RowBusca.Item("debe")
        txtAcumulado.Text = RowBusca.Item("tiempo_acumulado")
        txtUltimo.Text = RowBusca.Item("ultimo_acceso")
        txtContraseña.Text = RowBusca.Item("contraseña")
        ' The repeat box gets the same stored password, so both boxes match at the start.
        txtRepetir.Text = RowBusca.Item("contraseña")

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' When checked, both boxes get a regular font and lose their password character, so the
        ' text shows as typed.
        If CheckBox1.Checked = True Then
            txtContraseña.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            txtRepetir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            txtContraseña.PasswordChar = ""
            txtRepetir.PasswordChar = ""
        Else
            ' When unchecked, both boxes get the same Wingdings font and mask character again,
            ' which keeps them looking alike.
            txtContraseña.Font = New System.Drawing.Font("Wingdings", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
            txtRepetir.Font = New System.Drawing.Font("Wingdings", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
            txtContraseña.PasswordChar = "l"
            txtRepetir.PasswordChar = "l"
        End If

    End Sub

End Class
