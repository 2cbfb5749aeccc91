<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmParametros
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
        Me.BtnGuardar = New DevComponents.DotNetBar.ButtonX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chActivarDaemon = New System.Windows.Forms.CheckBox()
        Me.txtCnxMaestraPass = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCnxMaestraDataSource = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCnxMaestraInitialCatalog = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCnxMaestraUser = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCnxLocalPass = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCnxLocalUser = New System.Windows.Forms.TextBox()
        Me.txtCnxLocalInitialCatalog = New System.Windows.Forms.TextBox()
        Me.txtCnxLocalDataSource = New System.Windows.Forms.TextBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.PanelCuerpo.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelCuerpo
        '
        Me.PanelCuerpo.Controls.Add(Me.BtnGuardar)
        Me.PanelCuerpo.Controls.Add(Me.GroupBox2)
        Me.PanelCuerpo.Controls.Add(Me.GroupBox1)
        Me.PanelCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCuerpo.Location = New System.Drawing.Point(0, 0)
        Me.PanelCuerpo.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCuerpo.Name = "PanelCuerpo"
        Me.PanelCuerpo.Size = New System.Drawing.Size(1262, 673)
        Me.PanelCuerpo.TabIndex = 6
        '
        'BtnGuardar
        '
        Me.BtnGuardar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnGuardar.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.BtnGuardar.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.BtnGuardar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnGuardar.Location = New System.Drawing.Point(609, 587)
        Me.BtnGuardar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnGuardar.Name = "BtnGuardar"
        Me.BtnGuardar.Size = New System.Drawing.Size(140, 38)
        Me.BtnGuardar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.BtnGuardar.TabIndex = 10
        Me.BtnGuardar.Text = "Guardar"
        Me.BtnGuardar.TextColor = System.Drawing.Color.White
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chActivarDaemon)
        Me.GroupBox2.Controls.Add(Me.txtCnxMaestraPass)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtCnxMaestraDataSource)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtCnxMaestraInitialCatalog)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtCnxMaestraUser)
        Me.GroupBox2.Location = New System.Drawing.Point(38, 296)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(711, 249)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Conexion maestra"
        '
        'chActivarDaemon
        '
        Me.chActivarDaemon.AutoSize = True
        Me.chActivarDaemon.Location = New System.Drawing.Point(30, 200)
        Me.chActivarDaemon.Name = "chActivarDaemon"
        Me.chActivarDaemon.Size = New System.Drawing.Size(139, 20)
        Me.chActivarDaemon.TabIndex = 9
        Me.chActivarDaemon.Text = "Actualizar Maestra"
        Me.chActivarDaemon.UseVisualStyleBackColor = True
        '
        'txtCnxMaestraPass
        '
        Me.txtCnxMaestraPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtCnxMaestraPass.Location = New System.Drawing.Point(190, 151)
        Me.txtCnxMaestraPass.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCnxMaestraPass.Name = "txtCnxMaestraPass"
        Me.txtCnxMaestraPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCnxMaestraPass.Size = New System.Drawing.Size(461, 26)
        Me.txtCnxMaestraPass.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label5.Location = New System.Drawing.Point(25, 50)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 25)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Instancia"
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label8.Location = New System.Drawing.Point(25, 150)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 25)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Contraseña"
        '
        'txtCnxMaestraDataSource
        '
        Me.txtCnxMaestraDataSource.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCnxMaestraDataSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtCnxMaestraDataSource.Location = New System.Drawing.Point(190, 49)
        Me.txtCnxMaestraDataSource.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCnxMaestraDataSource.Name = "txtCnxMaestraDataSource"
        Me.txtCnxMaestraDataSource.Size = New System.Drawing.Size(461, 26)
        Me.txtCnxMaestraDataSource.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label7.Location = New System.Drawing.Point(25, 118)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 25)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Usuario"
        '
        'txtCnxMaestraInitialCatalog
        '
        Me.txtCnxMaestraInitialCatalog.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCnxMaestraInitialCatalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtCnxMaestraInitialCatalog.Location = New System.Drawing.Point(190, 83)
        Me.txtCnxMaestraInitialCatalog.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCnxMaestraInitialCatalog.Name = "txtCnxMaestraInitialCatalog"
        Me.txtCnxMaestraInitialCatalog.Size = New System.Drawing.Size(461, 26)
        Me.txtCnxMaestraInitialCatalog.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label6.Location = New System.Drawing.Point(25, 84)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 25)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Base de datos"
        '
        'txtCnxMaestraUser
        '
        Me.txtCnxMaestraUser.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCnxMaestraUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtCnxMaestraUser.Location = New System.Drawing.Point(190, 117)
        Me.txtCnxMaestraUser.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCnxMaestraUser.Name = "txtCnxMaestraUser"
        Me.txtCnxMaestraUser.Size = New System.Drawing.Size(461, 26)
        Me.txtCnxMaestraUser.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCnxLocalPass)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtCnxLocalUser)
        Me.GroupBox1.Controls.Add(Me.txtCnxLocalInitialCatalog)
        Me.GroupBox1.Controls.Add(Me.txtCnxLocalDataSource)
        Me.GroupBox1.Location = New System.Drawing.Point(38, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(711, 224)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Conexión local"
        '
        'txtCnxLocalPass
        '
        Me.txtCnxLocalPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtCnxLocalPass.Location = New System.Drawing.Point(190, 154)
        Me.txtCnxLocalPass.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCnxLocalPass.Name = "txtCnxLocalPass"
        Me.txtCnxLocalPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCnxLocalPass.Size = New System.Drawing.Size(461, 26)
        Me.txtCnxLocalPass.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label4.Location = New System.Drawing.Point(25, 155)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 25)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Contraseña"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label2.Location = New System.Drawing.Point(25, 121)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 25)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Usuario"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label1.Location = New System.Drawing.Point(25, 87)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 25)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Base de datos"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label3.Location = New System.Drawing.Point(25, 53)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 25)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Instancia"
        '
        'txtCnxLocalUser
        '
        Me.txtCnxLocalUser.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCnxLocalUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtCnxLocalUser.Location = New System.Drawing.Point(190, 120)
        Me.txtCnxLocalUser.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCnxLocalUser.Name = "txtCnxLocalUser"
        Me.txtCnxLocalUser.Size = New System.Drawing.Size(461, 26)
        Me.txtCnxLocalUser.TabIndex = 3
        '
        'txtCnxLocalInitialCatalog
        '
        Me.txtCnxLocalInitialCatalog.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCnxLocalInitialCatalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtCnxLocalInitialCatalog.Location = New System.Drawing.Point(190, 86)
        Me.txtCnxLocalInitialCatalog.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCnxLocalInitialCatalog.Name = "txtCnxLocalInitialCatalog"
        Me.txtCnxLocalInitialCatalog.Size = New System.Drawing.Size(461, 26)
        Me.txtCnxLocalInitialCatalog.TabIndex = 2
        '
        'txtCnxLocalDataSource
        '
        Me.txtCnxLocalDataSource.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCnxLocalDataSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtCnxLocalDataSource.Location = New System.Drawing.Point(190, 52)
        Me.txtCnxLocalDataSource.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCnxLocalDataSource.Name = "txtCnxLocalDataSource"
        Me.txtCnxLocalDataSource.Size = New System.Drawing.Size(461, 26)
        Me.txtCnxLocalDataSource.TabIndex = 1
        '
        'FrmParametros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1262, 673)
        Me.Controls.Add(Me.PanelCuerpo)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1280, 720)
        Me.Name = "FrmParametros"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parametros"
        Me.PanelCuerpo.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelCuerpo As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtCnxLocalDataSource As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCnxLocalPass As System.Windows.Forms.TextBox
    Friend WithEvents txtCnxLocalUser As System.Windows.Forms.TextBox
    Friend WithEvents txtCnxLocalInitialCatalog As System.Windows.Forms.TextBox
    Friend WithEvents txtCnxMaestraPass As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCnxMaestraDataSource As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCnxMaestraInitialCatalog As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCnxMaestraUser As System.Windows.Forms.TextBox
    Friend WithEvents chActivarDaemon As System.Windows.Forms.CheckBox
    Friend WithEvents BtnGuardar As DevComponents.DotNetBar.ButtonX
End Class
