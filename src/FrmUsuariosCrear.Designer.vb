<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUsuariosCrear
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelCuerpo = New System.Windows.Forms.Panel()
        Me.txtFicha = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPassRepetir = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DtpFecFin = New System.Windows.Forms.DateTimePicker()
        Me.DtpFecIni = New System.Windows.Forms.DateTimePicker()
        Me.BtnGuardar = New DevComponents.DotNetBar.ButtonX()
        Me.TxtFonoCorp = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TxtMailCorp = New System.Windows.Forms.TextBox()
        Me.TxtApellidos = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtNumLegal = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtFonoPers = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtMailPers = New System.Windows.Forms.TextBox()
        Me.TxtNombres = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbEmpresa = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelCuerpo.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelCuerpo
        '
        Me.PanelCuerpo.Controls.Add(Me.txtFicha)
        Me.PanelCuerpo.Controls.Add(Me.Label13)
        Me.PanelCuerpo.Controls.Add(Me.txtPassRepetir)
        Me.PanelCuerpo.Controls.Add(Me.Label10)
        Me.PanelCuerpo.Controls.Add(Me.txtPass)
        Me.PanelCuerpo.Controls.Add(Me.Label4)
        Me.PanelCuerpo.Controls.Add(Me.Label12)
        Me.PanelCuerpo.Controls.Add(Me.Label2)
        Me.PanelCuerpo.Controls.Add(Me.DtpFecFin)
        Me.PanelCuerpo.Controls.Add(Me.DtpFecIni)
        Me.PanelCuerpo.Controls.Add(Me.BtnGuardar)
        Me.PanelCuerpo.Controls.Add(Me.TxtFonoCorp)
        Me.PanelCuerpo.Controls.Add(Me.Label11)
        Me.PanelCuerpo.Controls.Add(Me.TxtMailCorp)
        Me.PanelCuerpo.Controls.Add(Me.TxtApellidos)
        Me.PanelCuerpo.Controls.Add(Me.Label9)
        Me.PanelCuerpo.Controls.Add(Me.Label8)
        Me.PanelCuerpo.Controls.Add(Me.TxtNumLegal)
        Me.PanelCuerpo.Controls.Add(Me.Label7)
        Me.PanelCuerpo.Controls.Add(Me.Label6)
        Me.PanelCuerpo.Controls.Add(Me.TxtFonoPers)
        Me.PanelCuerpo.Controls.Add(Me.Label5)
        Me.PanelCuerpo.Controls.Add(Me.TxtMailPers)
        Me.PanelCuerpo.Controls.Add(Me.TxtNombres)
        Me.PanelCuerpo.Controls.Add(Me.Label3)
        Me.PanelCuerpo.Controls.Add(Me.CmbEmpresa)
        Me.PanelCuerpo.Controls.Add(Me.Label1)
        Me.PanelCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCuerpo.Location = New System.Drawing.Point(0, 0)
        Me.PanelCuerpo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelCuerpo.Name = "PanelCuerpo"
        Me.PanelCuerpo.Size = New System.Drawing.Size(747, 542)
        Me.PanelCuerpo.TabIndex = 5
        '
        'txtFicha
        '
        Me.txtFicha.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFicha.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtFicha.Location = New System.Drawing.Point(372, 108)
        Me.txtFicha.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFicha.Name = "txtFicha"
        Me.txtFicha.Size = New System.Drawing.Size(356, 26)
        Me.txtFicha.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label13.Location = New System.Drawing.Point(372, 79)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 25)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Ficha"
        '
        'txtPassRepetir
        '
        Me.txtPassRepetir.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPassRepetir.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtPassRepetir.Location = New System.Drawing.Point(372, 446)
        Me.txtPassRepetir.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPassRepetir.Name = "txtPassRepetir"
        Me.txtPassRepetir.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassRepetir.Size = New System.Drawing.Size(356, 26)
        Me.txtPassRepetir.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label10.Location = New System.Drawing.Point(372, 416)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(204, 25)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Confirmar Contraseña"
        '
        'txtPass
        '
        Me.txtPass.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtPass.Location = New System.Drawing.Point(16, 446)
        Me.txtPass.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(331, 26)
        Me.txtPass.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(16, 416)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 25)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Contraseña"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label12.Location = New System.Drawing.Point(370, 151)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(99, 25)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Fecha Fin"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(14, 151)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 25)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Fecha Inicio"
        '
        'DtpFecFin
        '
        Me.DtpFecFin.CalendarFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpFecFin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.DtpFecFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecFin.Location = New System.Drawing.Point(372, 180)
        Me.DtpFecFin.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtpFecFin.Name = "DtpFecFin"
        Me.DtpFecFin.Size = New System.Drawing.Size(360, 26)
        Me.DtpFecFin.TabIndex = 5
        '
        'DtpFecIni
        '
        Me.DtpFecIni.CalendarFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpFecIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.DtpFecIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DtpFecIni.Location = New System.Drawing.Point(16, 180)
        Me.DtpFecIni.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DtpFecIni.Name = "DtpFecIni"
        Me.DtpFecIni.Size = New System.Drawing.Size(331, 26)
        Me.DtpFecIni.TabIndex = 4
        '
        'BtnGuardar
        '
        Me.BtnGuardar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.BtnGuardar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnGuardar.Location = New System.Drawing.Point(587, 494)
        Me.BtnGuardar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(140, 38)
        Me.BtnGuardar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.BtnGuardar.TabIndex = 14
        Me.BtnGuardar.Text = "Guardar"
        Me.BtnGuardar.TextColor = System.Drawing.Color.White
        '
        'TxtFonoCorp
        '
        Me.TxtFonoCorp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFonoCorp.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFonoCorp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtFonoCorp.Location = New System.Drawing.Point(370, 379)
        Me.TxtFonoCorp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFonoCorp.Name = "TxtFonoCorp"
        Me.TxtFonoCorp.Size = New System.Drawing.Size(360, 26)
        Me.TxtFonoCorp.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label11.Location = New System.Drawing.Point(370, 284)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(154, 25)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Mail Corporativo"
        '
        'TxtMailCorp
        '
        Me.TxtMailCorp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMailCorp.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMailCorp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtMailCorp.Location = New System.Drawing.Point(370, 314)
        Me.TxtMailCorp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtMailCorp.Name = "TxtMailCorp"
        Me.TxtMailCorp.Size = New System.Drawing.Size(360, 26)
        Me.TxtMailCorp.TabIndex = 9
        '
        'TxtApellidos
        '
        Me.TxtApellidos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtApellidos.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtApellidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtApellidos.Location = New System.Drawing.Point(370, 249)
        Me.TxtApellidos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtApellidos.Name = "TxtApellidos"
        Me.TxtApellidos.Size = New System.Drawing.Size(360, 26)
        Me.TxtApellidos.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label9.Location = New System.Drawing.Point(370, 219)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 25)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Apellidos"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label8.Location = New System.Drawing.Point(370, 350)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(164, 25)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Móvil Corporativo"
        '
        'TxtNumLegal
        '
        Me.TxtNumLegal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNumLegal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtNumLegal.Location = New System.Drawing.Point(16, 108)
        Me.TxtNumLegal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNumLegal.Name = "TxtNumLegal"
        Me.TxtNumLegal.Size = New System.Drawing.Size(331, 26)
        Me.TxtNumLegal.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label7.Location = New System.Drawing.Point(16, 79)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 25)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Número Legal"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label6.Location = New System.Drawing.Point(16, 350)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 25)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Móvil Personal"
        '
        'TxtFonoPers
        '
        Me.TxtFonoPers.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtFonoPers.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtFonoPers.Location = New System.Drawing.Point(16, 379)
        Me.TxtFonoPers.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFonoPers.Name = "TxtFonoPers"
        Me.TxtFonoPers.Size = New System.Drawing.Size(331, 26)
        Me.TxtFonoPers.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label5.Location = New System.Drawing.Point(16, 284)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 25)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Mail Personal"
        '
        'TxtMailPers
        '
        Me.TxtMailPers.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtMailPers.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtMailPers.Location = New System.Drawing.Point(16, 314)
        Me.TxtMailPers.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtMailPers.Name = "TxtMailPers"
        Me.TxtMailPers.Size = New System.Drawing.Size(331, 26)
        Me.TxtMailPers.TabIndex = 8
        '
        'TxtNombres
        '
        Me.TxtNombres.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtNombres.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtNombres.Location = New System.Drawing.Point(16, 249)
        Me.TxtNombres.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNombres.Name = "TxtNombres"
        Me.TxtNombres.Size = New System.Drawing.Size(331, 26)
        Me.TxtNombres.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(16, 219)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 25)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Nombres"
        '
        'CmbEmpresa
        '
        Me.CmbEmpresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CmbEmpresa.FormattingEnabled = True
        Me.CmbEmpresa.Location = New System.Drawing.Point(16, 42)
        Me.CmbEmpresa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmbEmpresa.Name = "CmbEmpresa"
        Me.CmbEmpresa.Size = New System.Drawing.Size(714, 28)
        Me.CmbEmpresa.TabIndex = 1
        Me.CmbEmpresa.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(16, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Empresa"
        Me.Label1.Visible = False
        '
        'FrmUsuariosCrear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(747, 542)
        Me.Controls.Add(Me.PanelCuerpo)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(765, 589)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(765, 589)
        Me.Name = "FrmUsuariosCrear"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ingresar Ficha"
        Me.TopMost = True
        Me.PanelCuerpo.ResumeLayout(False)
        Me.PanelCuerpo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelCuerpo As System.Windows.Forms.Panel
    Friend WithEvents BtnGuardar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtFonoCorp As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtNumLegal As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtFonoPers As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtNombres As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbEmpresa As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DtpFecFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpFecIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtMailCorp As System.Windows.Forms.TextBox
    Friend WithEvents TxtApellidos As System.Windows.Forms.TextBox
    Friend WithEvents TxtMailPers As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtPassRepetir As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFicha As System.Windows.Forms.TextBox
End Class
