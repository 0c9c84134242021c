Option Strict Off
Option Explicit On 
Imports mkccontrols.windows.forms.control
Partial Public Class frmClientes

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

	''' <summary>
	''' Declared but not read anywhere in this class; `BindingManager` below is the one the form
	''' navigates with.
	''' </summary>
	Dim objCurrManager As CurrencyManager
	''' <summary>
	''' Holds the manager of the current `dtUsuario`. Every reload makes a new data set, so each
	''' reload must fetch this again from `BindingContext`; otherwise it keeps tracking the old
	''' data.
	''' </summary>
	Dim BindingManager As BindingManagerBase
	''' <summary>
	''' Set by `btnNuevo` and `btnModifica`. `btnGraba` uses it to choose between adding and
	''' updating a row, and `btnCancela` uses it to choose where to return.
	''' </summary>
	Public bolNuevo As Boolean
	''' <summary>
	''' Row position saved when editing starts, so `btnGraba` and `btnCancela` can return to the
	''' same record after the data set is replaced.
	''' </summary>
	Public vlrow As Integer
	
	Private Sub frmClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' The order matters here: the bindings are made first, then the manager is taken from
		' `BindingContext` with the same source and member, so it is the manager those bindings
		' use. `SetStatus` needs it already assigned.
		dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "", "")
		BindCampos()
		BindingManager = Me.BindingContext.Item(dtUsuario, "usuarios")
		SetStatus()
		BloqueaTextos()
	End Sub
	
	Sub SetStatus()
		' Turns the zero-based position into a one-based counter; position 0 with 12 rows shows "1
		' de 12". With no rows the currency manager reports position -1, so the label reads "0 de
		' 0".
		lbStatus.Text = CStr(BindingManager.Position + 1) & " de " & CStr(BindingManager.Count)
	End Sub
	
	Sub UnBindCampos()
		' Mono leaves cleared bindings hooked to the fields: with their manager suspended, they
		' write nothing more into its records.
		BindingManager.SuspendBinding()
		txtUsuario.DataBindings.Clear()
		txtNombre.DataBindings.Clear()
		txtEmail.DataBindings.Clear()
		txtDebe.DataBindings.Clear()
		txtAcumulado.DataBindings.Clear()
		txtUltimo.DataBindings.Clear()
		txtContraseña.DataBindings.Clear()
		txtRepetir.DataBindings.Clear()
	End Sub
	
	Sub BindCampos()
		' Each data member is written as "usuarios.column" through the data set, so all the text
		' boxes share the one manager that `BindingContext.Item(dtUsuario, "usuarios")` returns.
		Dim bnd As Binding
		
		bnd = New Binding("Text", dtUsuario, "usuarios.nick")
		txtUsuario.DataBindings.Add(bnd)
		bnd = Nothing
        bnd = New Binding("Text", dtUsuario, "usuarios.nombre")
        txtNombre.DataBindings.Add(bnd)
        bnd = Nothing
        bnd = New Binding("Text", dtUsuario, "usuarios.email")
        txtEmail.DataBindings.Add(bnd)
        bnd = Nothing
        bnd = New Binding("Text", dtUsuario, "usuarios.debe")
        txtDebe.DataBindings.Add(bnd)
        bnd = Nothing
        bnd = New Binding("Text", dtUsuario, "usuarios.tiempo_acumulado")
        txtAcumulado.DataBindings.Add(bnd)
        bnd = Nothing
        bnd = New Binding("Text", dtUsuario, "usuarios.ultimo_acceso")
        txtUltimo.DataBindings.Add(bnd)
        bnd = Nothing
        bnd = New Binding("Text", dtUsuario, "usuarios.contraseña")
        txtContraseña.DataBindings.Add(bnd)
        bnd = Nothing
        ' Both password boxes are bound to the same column. For an existing record they start
        ' equal, so `btnGraba`'s comparison passes unless the user changes one of them.
        bnd = New Binding("Text", dtUsuario, "usuarios.contraseña")
        txtRepetir.DataBindings.Add(bnd)
        bnd = Nothing
    End Sub
	
	Private Sub btnPrimero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrimero.Click
		' The currency manager keeps `Position` inside the row range. Because of that, Next on the
		' last record and Previous on the first leave it where it is.
		BindingManager.Position = 0
		SetStatus()
	End Sub
	
	Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
		BindingManager.Position = BindingManager.Position + 1
		SetStatus()
	End Sub
	
	Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
		BindingManager.Position = BindingManager.Position - 1
		SetStatus()
	End Sub
	
	Private Sub btnUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUltimo.Click
		BindingManager.Position = BindingManager.Count - 1
		SetStatus()
	End Sub
	
	Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
		If CheckBox1.Checked = True Then
			' Checked shows the passwords as plain text with no mask.
			txtContraseña.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			txtRepetir.Font = New Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
			txtContraseña.PasswordChar = ""
			txtRepetir.PasswordChar = ""
		Else
			' Unchecked goes back to masking: a Wingdings symbol font (character set 2) draws the
			' mask character.
			txtContraseña.Font = New Font("Wingdings", 9, FontStyle.Bold, GraphicsUnit.Point, CType(2, Byte))
			txtRepetir.Font = New Font("Wingdings", 9, FontStyle.Bold, GraphicsUnit.Point, CType(2, Byte))
			txtContraseña.PasswordChar = "l"
			txtRepetir.PasswordChar = "l"
		End If
	End Sub
	
	''' <summary>
	''' `txtUltimo` is left out here, as it is in the lock and unlock methods. It keeps whatever it
	''' showed and is never opened for typing.
	''' </summary>
	Sub LimpiaTextos()
		txtUsuario.Text = ""
		txtNombre.Text = ""
		txtEmail.Text = ""
		txtDebe.Text = ""
		txtAcumulado.Text = ""
		txtContraseña.Text = ""
		txtRepetir.Text = ""
	End Sub
	
	Sub BloqueaTextos()
		txtUsuario.ReadOnly = True
		txtNombre.ReadOnly = True
		txtEmail.ReadOnly = True
		txtDebe.ReadOnly = True
		txtAcumulado.ReadOnly = True
		txtContraseña.ReadOnly = True
		txtRepetir.ReadOnly = True
	End Sub
	
	Sub DesbloqueaTextos()
		txtUsuario.ReadOnly = False
		txtNombre.ReadOnly = False
		txtEmail.ReadOnly = False
		txtDebe.ReadOnly = False
		txtAcumulado.ReadOnly = False
		txtContraseña.ReadOnly = False
		txtRepetir.ReadOnly = False
	End Sub
	
	Sub BloqueaBotones()
		' While a record is being added or edited, the record actions and the `gpoOrden` group are
		' disabled. This stops a reload from replacing `dtUsuario` in the middle of an edit.
		btnNuevo.Enabled = False
		btnModifica.Enabled = False
		btnEliminar.Enabled = False
        btnSalir.Enabled = False
        gpoOrden.Enabled = False
        gpoOrden.Enabled = False
    End Sub
	
	Sub DesbloqueaBotones()
		btnNuevo.Enabled = True
		btnModifica.Enabled = True
		btnEliminar.Enabled = True
        btnSalir.Enabled = True
        gpoOrden.Enabled = True
        gpoOrden.Enabled = True
    End Sub
	
	Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
		' `CheckedChanged` fires for both the button being cleared and the button being set. The
		' test means only the newly set button reloads.
		If RadioButton2.Checked = True Then
			' The third argument names the column this radio button stands for. The steps after it
			' are the same for every button: unbind, rebind to the new data set, take its manager,
			' go to the first record.
			dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "", "nombre")
			UnBindCampos()
			BindCampos()
			BindingManager = Me.BindingContext.Item(dtUsuario, "usuarios")
			BindingManager.Position = 0
			SetStatus()
		End If
	End Sub
	
	Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
		If RadioButton1.Checked = True Then
			dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "", "nick")
			UnBindCampos()
			BindCampos()
			BindingManager = Me.BindingContext.Item(dtUsuario, "usuarios")
			BindingManager.Position = 0
			SetStatus()
		End If
	End Sub
	
	Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
		If RadioButton3.Checked = True Then
			dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "", "debe")
			UnBindCampos()
			BindCampos()
			BindingManager = Me.BindingContext.Item(dtUsuario, "usuarios")
			BindingManager.Position = 0
			SetStatus()
		End If
	End Sub
	
	Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
		If RadioButton4.Checked = True Then
			dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "", "tiempo_acumulado")
			UnBindCampos()
			BindCampos()
			BindingManager = Me.BindingContext.Item(dtUsuario, "usuarios")
			BindingManager.Position = 0
			SetStatus()
		End If
	End Sub
	
	Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
		If RadioButton5.Checked = True Then
			dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "", "ultimo_acceso")
			UnBindCampos()
			BindCampos()
			BindingManager = Me.BindingContext.Item(dtUsuario, "usuarios")
			BindingManager.Position = 0
			SetStatus()
		End If
	End Sub
	
    Private Sub RadioButton6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = True Then
            ' Same reload with an empty third argument, matching the call made in `Load`.
            dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "", "")
            UnBindCampos()
            BindCampos()
            BindingManager = Me.BindingContext.Item(dtUsuario, "usuarios")
            BindingManager.Position = 0
            SetStatus()
        End If
    End Sub
	Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
		' Unbound, the new customer's fields do not overwrite the record on screen.
		UnBindCampos()
		BloqueaBotones()
		DesbloqueaTextos()
		LimpiaTextos()
		txtUsuario.Focus()
		' With Option Strict Off the integer 0 is converted to the text "0". The owed amount and
		' the accumulated time are locked again after `DesbloqueaTextos`, so a new customer cannot
		' set them.
		txtDebe.Text = 0
		txtDebe.ReadOnly = True
		txtAcumulado.Text = ""
		txtAcumulado.ReadOnly = True
		btnCancela.Visible = True
		btnGraba.Visible = True
		bolNuevo = True
	End Sub
	
	Private Sub btnGraba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraba.Click
		' User, name and both password boxes are required. Each empty one gets focus and stops the
		' save with no message; email may stay empty.
		If txtUsuario.Text = "" Then
			txtUsuario.Focus()
			Exit Sub
		End If
		If txtNombre.Text = "" Then
			txtNombre.Focus()
			Exit Sub
		End If
		If txtContraseña.Text = "" Then
			txtContraseña.Focus()
			Exit Sub
		End If
		If txtRepetir.Text = "" Then
			txtRepetir.Focus()
			Exit Sub
		End If
		
		'Si es Nuevo Agrega Nuevo
		If bolNuevo = True Then
			If txtContraseña.Text = txtRepetir.Text Then
				Dim newRenglon As DataRow
				' `NewRow` gives a row with the table's columns. The row joins the table only at
				' `Rows.Add` and is sent through `ActualizaDataSet` after that.
				newRenglon = dtUsuario.Tables("usuarios").NewRow
				newRenglon("nick") = txtUsuario.Text
                newRenglon("nombre") = txtNombre.Text
                newRenglon("email") = txtEmail.Text
                newRenglon("debe") = txtDebe.Text
                newRenglon("tiempo_acumulado") = " "
                newRenglon("ultimo_acceso") = ""
                newRenglon("contraseña") = txtContraseña.Text
                dtUsuario.Tables("usuarios").Rows.Add(newRenglon)
                db_Usuario.ActualizaDataSet(dtUsuario, "usuarios")
                ' The data set is fetched again after saving, so the form needs a full rebind and
                ' a new manager, the same sequence as the radio buttons.
                dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "", "")
                UnBindCampos()
                BindCampos()
                BindingManager = Me.BindingContext.Item(dtUsuario, "usuarios")
                ' Shows the last row of the reloaded table.
                BindingManager.Position = (BindingManager.Count - 1)
                SetStatus()
                DesbloqueaBotones()
                BloqueaTextos()
                btnCancela.Visible = False
                btnGraba.Visible = False
                TextBox1.Text = ""
            Else
                ' On a password mismatch the form stays in edit mode: the buttons stay locked and
                ' the save and cancel buttons stay visible.
                MessageBox.Show("Contraseña Incorrecta", "CiberControl 2k5", MessageBoxButtons.OK)
                Exit Sub
            End If
        Else
            If txtContraseña.Text = txtRepetir.Text Then
                ' Reads the position again instead of relying on the value saved by `btnModifica`.
                ' Since the buttons are locked while editing, the two normally match.
                vlrow = BindingManager.Position
                ' Loquea Que Modificara
                With dtUsuario.Tables("usuarios").Rows(vlrow)
                    ' `BeginEdit` and `EndEdit` make the changed columns apply to the row as one
                    ' edit. `ultimo_acceso` is not written here.
                    .BeginEdit()
                    .Item("nick") = txtUsuario.Text
                    .Item("nombre") = txtNombre.Text
                    .Item("email") = txtEmail.Text
                    .Item("debe") = txtDebe.Text
                    .Item("tiempo_acumulado") = txtAcumulado.Text
                    .Item("contraseña") = txtContraseña.Text
                    .EndEdit()
                End With

                db_Usuario.ActualizaDataSet(dtUsuario, "usuarios")
                dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "", "")
                UnBindCampos()
                BindCampos()
                BindingManager = Me.BindingContext.Item(dtUsuario, "usuarios")
                ' Returns to the saved position in the reloaded data. A row count that shrank in
                ' between would be held in range by the manager.
                BindingManager.Position = vlrow
                SetStatus()
                DesbloqueaBotones()
                BloqueaTextos()
                btnCancela.Visible = False
                btnGraba.Visible = False
                TextBox1.Text = ""
            Else
                MessageBox.Show("Contraseña Incorrecta", "CiberControl 2k5", MessageBoxButtons.OK)
                Exit Sub
            End If
        End If
    End Sub
	
	Private Sub btnCancela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancela.Click
		' Cancelling fetches a new data set instead of undoing changes on the current one, so
		' anything typed into the bound boxes is dropped with the old data set.
		dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "", "")
        UnBindCampos()
        BindCampos()
        BindingManager = Me.BindingContext.Item(dtUsuario, "usuarios")
        If bolNuevo = True Then
            ' A cancelled add goes to the last record; a cancelled edit goes back to the row saved
            ' in `vlrow`.
            BindingManager.Position = (BindingManager.Count - 1)
        Else
            BindingManager.Position = vlrow
        End If
        SetStatus()
        DesbloqueaBotones()
        BloqueaTextos()
        btnCancela.Visible = False
        btnGraba.Visible = False
    End Sub
	
	Private Sub btnModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifica.Click
        BloqueaBotones()
        ' The boxes stay bound during an edit, unlike `btnNuevo`. Typed values therefore go into
        ' the current row, and `btnGraba` writes them again explicitly.
        DesbloqueaTextos()
        txtUsuario.Focus()
        btnCancela.Visible = True
        btnGraba.Visible = True
        bolNuevo = False
        vlrow = BindingManager.Position
    End Sub
	
    Private Sub btnBusca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBusca.Click
        If TextBox1.Text = "" Then
            Exit Sub
        End If

        ' `Rows.Find` needs a primary key, so `nick` is made the key right before searching.
        ' Setting the key throws if `nick` holds duplicate or null values.
        dtUsuario.Tables("usuarios").PrimaryKey = New DataColumn() _
            {dtUsuario.Tables("usuarios").Columns("nick")}
        ' `Find` looks for the exact text typed, compared against the key column.
        RowBusca = dtUsuario.Tables("usuarios").Rows.Find(TextBox1.Text)
        ' Si no lo encontro, RowBusca sera nothing
        If RowBusca Is Nothing Then
            MessageBox.Show("No se encontro '" & TextBox1.Text & "'", "CiberControl 2k5", MessageBoxButtons.OK)
            TextBox1.Text = ""
            Exit Sub
        Else
            Dim frmBusc As New frmBusca
            ' When the dialog opens, `RowBusca` still holds the row that was found. The search box
            ' is cleared after the dialog closes.
            frmBusc.ShowDialog()
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' Only a Yes answer deletes anything; any other answer leaves the data untouched.
        If MessageBox.Show("Eliminar cliente: " & txtUsuario.Text, "CiberControl 2k5", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            ' `Delete` only marks the row. `ActualizaDataSet` is then called with the marked
            ' table, and the reload shows the first record.
            dtUsuario.Tables("usuarios").Rows(BindingManager.Position).Delete()
            db_Usuario.ActualizaDataSet(dtUsuario, "usuarios")
            dtUsuario = db_Usuario.DevuelveDataSet("usuarios", "", "")
            UnBindCampos()
            BindCampos()
            BindingManager = Me.BindingContext.Item(dtUsuario, "usuarios")
            BindingManager.Position = 0
            SetStatus()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' The form is closed first and then disposed, which also frees the controls and their
        ' bindings.
        Me.Close()
        Me.Dispose()
    End Sub
End Class
