<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmClaveAdmin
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
        Me.BtnIniciarSesion = New DevComponents.DotNetBar.ButtonX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtContraseña = New System.Windows.Forms.TextBox()
        Me.LblIndicacion = New System.Windows.Forms.Label()
        Me.PanelCuerpo.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelCuerpo
        '
        Me.PanelCuerpo.BackColor = System.Drawing.Color.White
        Me.PanelCuerpo.Controls.Add(Me.BtnIniciarSesion)
        Me.PanelCuerpo.Controls.Add(Me.Label2)
        Me.PanelCuerpo.Controls.Add(Me.TxtContraseña)
        Me.PanelCuerpo.Controls.Add(Me.LblIndicacion)
        Me.PanelCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCuerpo.Location = New System.Drawing.Point(0, 0)
        Me.PanelCuerpo.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCuerpo.Name = "PanelCuerpo"
        Me.PanelCuerpo.Size = New System.Drawing.Size(532, 294)
        Me.PanelCuerpo.TabIndex = 0
        '
        'BtnIniciarSesion
        '
        Me.BtnIniciarSesion.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnIniciarSesion.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnIniciarSesion.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.BtnIniciarSesion.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnIniciarSesion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnIniciarSesion.Location = New System.Drawing.Point(117, 229)
        Me.BtnIniciarSesion.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnIniciarSesion.Name = "BtnIniciarSesion"
        Me.BtnIniciarSesion.Size = New System.Drawing.Size(283, 39)
        Me.BtnIniciarSesion.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnIniciarSesion.TabIndex = 2
        Me.BtnIniciarSesion.Text = "Iniciar Sesión"
        Me.BtnIniciarSesion.TextColor = System.Drawing.Color.White
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(70, 115)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 24)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Clave"
        '
        'TxtContraseña
        '
        Me.TxtContraseña.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.TxtContraseña.Location = New System.Drawing.Point(73, 145)
        Me.TxtContraseña.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtContraseña.Name = "TxtContraseña"
        Me.TxtContraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtContraseña.Size = New System.Drawing.Size(379, 29)
        Me.TxtContraseña.TabIndex = 1
        '
        'LblIndicacion
        '
        Me.LblIndicacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LblIndicacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.LblIndicacion.Location = New System.Drawing.Point(70, 50)
        Me.LblIndicacion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblIndicacion.Name = "LblIndicacion"
        Me.LblIndicacion.Size = New System.Drawing.Size(385, 55)
        Me.LblIndicacion.TabIndex = 1
        Me.LblIndicacion.Text = "Para salir del modo lectura, ingrese su contraseña de administrador."
        '
        'FrmClaveAdmin
        '
        Me.AcceptButton = Me.BtnIniciarSesion
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(532, 294)
        Me.Controls.Add(Me.PanelCuerpo)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(548, 283)
        Me.Name = "FrmClaveAdmin"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Introduzca clave admininstrador"
        Me.PanelCuerpo.ResumeLayout(False)
        Me.PanelCuerpo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelCuerpo As System.Windows.Forms.Panel
    Friend WithEvents LblIndicacion As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtContraseña As System.Windows.Forms.TextBox
    Friend WithEvents BtnIniciarSesion As DevComponents.DotNetBar.ButtonX
End Class
