<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMarcarSinHuella
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMarcarSinHuella))
        Me.PanelFondo = New System.Windows.Forms.Panel()
        Me.PanelCuerpo = New System.Windows.Forms.Panel()
        Me.PanelDatos = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtNumLegal = New System.Windows.Forms.TextBox()
        Me.TxtContraseña = New System.Windows.Forms.TextBox()
        Me.BtnMarcar = New DevComponents.DotNetBar.ButtonX()
        Me.BtnSalida = New DevComponents.DotNetBar.ButtonX()
        Me.BtnEntradaInter = New DevComponents.DotNetBar.ButtonX()
        Me.BtnSalidaInter = New DevComponents.DotNetBar.ButtonX()
        Me.BtnEntrada = New DevComponents.DotNetBar.ButtonX()
        Me.LblFecha = New System.Windows.Forms.Label()
        Me.LblHora = New System.Windows.Forms.Label()
        Me.PanelCabecera = New System.Windows.Forms.Panel()
        Me.BtnDesbloqueo = New System.Windows.Forms.Button()
        Me.BtnBloqueo = New System.Windows.Forms.Button()
        Me.LinkSalir = New System.Windows.Forms.LinkLabel()
        Me.BtnIniciarSesion = New DevComponents.DotNetBar.ButtonX()
        Me.PanelSesión = New System.Windows.Forms.Panel()
        Me.LinkAdmin = New System.Windows.Forms.LinkLabel()
        Me.ImagenAdmin = New System.Windows.Forms.PictureBox()
        Me.LinkMarcarClave = New System.Windows.Forms.LinkLabel()
        Me.PanelFondo.SuspendLayout()
        Me.PanelCuerpo.SuspendLayout()
        Me.PanelDatos.SuspendLayout()
        Me.PanelCabecera.SuspendLayout()
        Me.PanelSesión.SuspendLayout()
        CType(Me.ImagenAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelFondo
        '
        Me.PanelFondo.Controls.Add(Me.PanelCuerpo)
        Me.PanelFondo.Controls.Add(Me.PanelCabecera)
        Me.PanelFondo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFondo.Location = New System.Drawing.Point(5, 1)
        Me.PanelFondo.Name = "PanelFondo"
        Me.PanelFondo.Size = New System.Drawing.Size(1804, 1246)
        Me.PanelFondo.TabIndex = 0
        '
        'PanelCuerpo
        '
        Me.PanelCuerpo.Controls.Add(Me.PanelDatos)
        Me.PanelCuerpo.Controls.Add(Me.BtnSalida)
        Me.PanelCuerpo.Controls.Add(Me.BtnEntradaInter)
        Me.PanelCuerpo.Controls.Add(Me.BtnSalidaInter)
        Me.PanelCuerpo.Controls.Add(Me.BtnEntrada)
        Me.PanelCuerpo.Controls.Add(Me.LblFecha)
        Me.PanelCuerpo.Controls.Add(Me.LblHora)
        Me.PanelCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCuerpo.Location = New System.Drawing.Point(0, 79)
        Me.PanelCuerpo.Name = "PanelCuerpo"
        Me.PanelCuerpo.Size = New System.Drawing.Size(1804, 1167)
        Me.PanelCuerpo.TabIndex = 3
        '
        'PanelDatos
        '
        Me.PanelDatos.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PanelDatos.Controls.Add(Me.Label2)
        Me.PanelDatos.Controls.Add(Me.Label1)
        Me.PanelDatos.Controls.Add(Me.TxtNumLegal)
        Me.PanelDatos.Controls.Add(Me.TxtContraseña)
        Me.PanelDatos.Controls.Add(Me.BtnMarcar)
        Me.PanelDatos.Location = New System.Drawing.Point(701, 589)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(402, 369)
        Me.PanelDatos.TabIndex = 35
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(58, 156)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 29)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Clave"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(58, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 29)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Número Legal"
        '
        'TxtNumLegal
        '
        Me.TxtNumLegal.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.TxtNumLegal.Location = New System.Drawing.Point(55, 84)
        Me.TxtNumLegal.Name = "TxtNumLegal"
        Me.TxtNumLegal.Size = New System.Drawing.Size(303, 38)
        Me.TxtNumLegal.TabIndex = 35
        '
        'TxtContraseña
        '
        Me.TxtContraseña.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.TxtContraseña.Location = New System.Drawing.Point(55, 190)
        Me.TxtContraseña.Name = "TxtContraseña"
        Me.TxtContraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtContraseña.Size = New System.Drawing.Size(303, 38)
        Me.TxtContraseña.TabIndex = 36
        '
        'BtnMarcar
        '
        Me.BtnMarcar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnMarcar.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.BtnMarcar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnMarcar.Font = New System.Drawing.Font("HelveticaNeueCyr", 18.0!, System.Drawing.FontStyle.Bold)
        Me.BtnMarcar.Location = New System.Drawing.Point(55, 281)
        Me.BtnMarcar.Name = "BtnMarcar"
        Me.BtnMarcar.Size = New System.Drawing.Size(303, 32)
        Me.BtnMarcar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnMarcar.TabIndex = 37
        Me.BtnMarcar.Text = "Marcar"
        Me.BtnMarcar.TextColor = System.Drawing.Color.White
        '
        'BtnSalida
        '
        Me.BtnSalida.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSalida.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnSalida.BackColor = System.Drawing.Color.White
        Me.BtnSalida.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.BtnSalida.Font = New System.Drawing.Font("HelveticaNeueCyr", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnSalida.Location = New System.Drawing.Point(1219, 380)
        Me.BtnSalida.Name = "BtnSalida"
        Me.BtnSalida.Size = New System.Drawing.Size(203, 54)
        Me.BtnSalida.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSalida.TabIndex = 29
        Me.BtnSalida.Text = "Salida"
        Me.BtnSalida.TextColor = System.Drawing.Color.DimGray
        '
        'BtnEntradaInter
        '
        Me.BtnEntradaInter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnEntradaInter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnEntradaInter.BackColor = System.Drawing.Color.White
        Me.BtnEntradaInter.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.BtnEntradaInter.Font = New System.Drawing.Font("HelveticaNeueCyr", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnEntradaInter.Location = New System.Drawing.Point(922, 380)
        Me.BtnEntradaInter.Name = "BtnEntradaInter"
        Me.BtnEntradaInter.Size = New System.Drawing.Size(268, 54)
        Me.BtnEntradaInter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnEntradaInter.TabIndex = 28
        Me.BtnEntradaInter.Text = "Entrada Intermedia"
        Me.BtnEntradaInter.TextColor = System.Drawing.Color.DimGray
        '
        'BtnSalidaInter
        '
        Me.BtnSalidaInter.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSalidaInter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnSalidaInter.BackColor = System.Drawing.Color.White
        Me.BtnSalidaInter.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.BtnSalidaInter.Font = New System.Drawing.Font("HelveticaNeueCyr", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnSalidaInter.Location = New System.Drawing.Point(625, 380)
        Me.BtnSalidaInter.Name = "BtnSalidaInter"
        Me.BtnSalidaInter.Size = New System.Drawing.Size(268, 54)
        Me.BtnSalidaInter.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSalidaInter.TabIndex = 27
        Me.BtnSalidaInter.Text = "Salida Intermedia"
        Me.BtnSalidaInter.TextColor = System.Drawing.Color.DimGray
        '
        'BtnEntrada
        '
        Me.BtnEntrada.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnEntrada.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnEntrada.BackColor = System.Drawing.Color.White
        Me.BtnEntrada.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.BtnEntrada.Font = New System.Drawing.Font("HelveticaNeueCyr", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnEntrada.Location = New System.Drawing.Point(393, 380)
        Me.BtnEntrada.Name = "BtnEntrada"
        Me.BtnEntrada.Size = New System.Drawing.Size(203, 54)
        Me.BtnEntrada.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnEntrada.TabIndex = 26
        Me.BtnEntrada.Text = "Entrada"
        Me.BtnEntrada.TextColor = System.Drawing.Color.DimGray
        '
        'LblFecha
        '
        Me.LblFecha.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblFecha.AutoSize = True
        Me.LblFecha.Font = New System.Drawing.Font("HelveticaNeueCyr", 25.0!, System.Drawing.FontStyle.Bold)
        Me.LblFecha.ForeColor = System.Drawing.Color.Gray
        Me.LblFecha.Location = New System.Drawing.Point(739, 142)
        Me.LblFecha.Name = "LblFecha"
        Me.LblFecha.Size = New System.Drawing.Size(327, 38)
        Me.LblFecha.TabIndex = 24
        Me.LblFecha.Text = "Viernes 29-07-2022"
        '
        'LblHora
        '
        Me.LblHora.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblHora.AutoSize = True
        Me.LblHora.Font = New System.Drawing.Font("Anton", 110.0!, System.Drawing.FontStyle.Bold)
        Me.LblHora.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.LblHora.Location = New System.Drawing.Point(602, 142)
        Me.LblHora.Name = "LblHora"
        Me.LblHora.Size = New System.Drawing.Size(601, 221)
        Me.LblHora.TabIndex = 25
        Me.LblHora.Text = "10:16 AM"
        '
        'PanelCabecera
        '
        Me.PanelCabecera.Controls.Add(Me.BtnDesbloqueo)
        Me.PanelCabecera.Controls.Add(Me.BtnBloqueo)
        Me.PanelCabecera.Controls.Add(Me.LinkSalir)
        Me.PanelCabecera.Controls.Add(Me.BtnIniciarSesion)
        Me.PanelCabecera.Controls.Add(Me.PanelSesión)
        Me.PanelCabecera.Controls.Add(Me.LinkMarcarClave)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1804, 79)
        Me.PanelCabecera.TabIndex = 2
        '
        'BtnDesbloqueo
        '
        Me.BtnDesbloqueo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDesbloqueo.BackgroundImage = CType(resources.GetObject("BtnDesbloqueo.BackgroundImage"), System.Drawing.Image)
        Me.BtnDesbloqueo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnDesbloqueo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnDesbloqueo.FlatAppearance.BorderSize = 0
        Me.BtnDesbloqueo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.BtnDesbloqueo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDesbloqueo.Location = New System.Drawing.Point(1545, 29)
        Me.BtnDesbloqueo.Name = "BtnDesbloqueo"
        Me.BtnDesbloqueo.Size = New System.Drawing.Size(28, 28)
        Me.BtnDesbloqueo.TabIndex = 25
        Me.BtnDesbloqueo.UseVisualStyleBackColor = False
        '
        'BtnBloqueo
        '
        Me.BtnBloqueo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnBloqueo.BackgroundImage = CType(resources.GetObject("BtnBloqueo.BackgroundImage"), System.Drawing.Image)
        Me.BtnBloqueo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnBloqueo.Enabled = False
        Me.BtnBloqueo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnBloqueo.FlatAppearance.BorderSize = 0
        Me.BtnBloqueo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.BtnBloqueo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBloqueo.Location = New System.Drawing.Point(1545, 29)
        Me.BtnBloqueo.Name = "BtnBloqueo"
        Me.BtnBloqueo.Size = New System.Drawing.Size(28, 28)
        Me.BtnBloqueo.TabIndex = 24
        Me.BtnBloqueo.UseVisualStyleBackColor = False
        Me.BtnBloqueo.Visible = False
        '
        'LinkSalir
        '
        Me.LinkSalir.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.LinkSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkSalir.AutoSize = True
        Me.LinkSalir.Font = New System.Drawing.Font("Microsoft JhengHei", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LinkSalir.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkSalir.LinkColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.LinkSalir.Location = New System.Drawing.Point(1742, 31)
        Me.LinkSalir.Name = "LinkSalir"
        Me.LinkSalir.Size = New System.Drawing.Size(50, 24)
        Me.LinkSalir.TabIndex = 21
        Me.LinkSalir.TabStop = True
        Me.LinkSalir.Text = "Salir"
        '
        'BtnIniciarSesion
        '
        Me.BtnIniciarSesion.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnIniciarSesion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnIniciarSesion.BackColor = System.Drawing.Color.White
        Me.BtnIniciarSesion.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.BtnIniciarSesion.Font = New System.Drawing.Font("HelveticaNeueCyr", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BtnIniciarSesion.Location = New System.Drawing.Point(1579, 29)
        Me.BtnIniciarSesion.Name = "BtnIniciarSesion"
        Me.BtnIniciarSesion.Size = New System.Drawing.Size(157, 31)
        Me.BtnIniciarSesion.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnIniciarSesion.TabIndex = 23
        Me.BtnIniciarSesion.Text = "Iniciar Sesión"
        Me.BtnIniciarSesion.TextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        '
        'PanelSesión
        '
        Me.PanelSesión.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSesión.Controls.Add(Me.LinkAdmin)
        Me.PanelSesión.Controls.Add(Me.ImagenAdmin)
        Me.PanelSesión.Enabled = False
        Me.PanelSesión.Location = New System.Drawing.Point(1579, 24)
        Me.PanelSesión.Name = "PanelSesión"
        Me.PanelSesión.Size = New System.Drawing.Size(157, 36)
        Me.PanelSesión.TabIndex = 22
        Me.PanelSesión.Visible = False
        '
        'LinkAdmin
        '
        Me.LinkAdmin.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.LinkAdmin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LinkAdmin.AutoSize = True
        Me.LinkAdmin.Font = New System.Drawing.Font("Microsoft JhengHei", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LinkAdmin.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkAdmin.LinkColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.LinkAdmin.Location = New System.Drawing.Point(35, 7)
        Me.LinkAdmin.Name = "LinkAdmin"
        Me.LinkAdmin.Size = New System.Drawing.Size(119, 24)
        Me.LinkAdmin.TabIndex = 1
        Me.LinkAdmin.TabStop = True
        Me.LinkAdmin.Text = "Administrar"
        Me.LinkAdmin.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        '
        'ImagenAdmin
        '
        Me.ImagenAdmin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ImagenAdmin.Image = CType(resources.GetObject("ImagenAdmin.Image"), System.Drawing.Image)
        Me.ImagenAdmin.Location = New System.Drawing.Point(5, 7)
        Me.ImagenAdmin.Name = "ImagenAdmin"
        Me.ImagenAdmin.Size = New System.Drawing.Size(24, 24)
        Me.ImagenAdmin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.ImagenAdmin.TabIndex = 3
        Me.ImagenAdmin.TabStop = False
        '
        'LinkMarcarClave
        '
        Me.LinkMarcarClave.ActiveLinkColor = System.Drawing.Color.RosyBrown
        Me.LinkMarcarClave.AutoSize = True
        Me.LinkMarcarClave.DisabledLinkColor = System.Drawing.Color.Gray
        Me.LinkMarcarClave.Font = New System.Drawing.Font("HelveticaNeueCyr", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LinkMarcarClave.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkMarcarClave.LinkColor = System.Drawing.Color.Gray
        Me.LinkMarcarClave.Location = New System.Drawing.Point(32, 33)
        Me.LinkMarcarClave.Name = "LinkMarcarClave"
        Me.LinkMarcarClave.Size = New System.Drawing.Size(166, 21)
        Me.LinkMarcarClave.TabIndex = 0
        Me.LinkMarcarClave.TabStop = True
        Me.LinkMarcarClave.Text = "Marcar con clave"
        Me.LinkMarcarClave.VisitedLinkColor = System.Drawing.Color.Gray
        '
        'FrmMarcarSinHuella
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1814, 1249)
        Me.Controls.Add(Me.PanelFondo)
        Me.EnableGlass = False
        Me.FlattenMDIBorder = False
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1445, 1065)
        Me.Name = "FrmMarcarSinHuella"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelFondo.ResumeLayout(False)
        Me.PanelCuerpo.ResumeLayout(False)
        Me.PanelCuerpo.PerformLayout()
        Me.PanelDatos.ResumeLayout(False)
        Me.PanelDatos.PerformLayout()
        Me.PanelCabecera.ResumeLayout(False)
        Me.PanelCabecera.PerformLayout()
        Me.PanelSesión.ResumeLayout(False)
        Me.PanelSesión.PerformLayout()
        CType(Me.ImagenAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelFondo As Panel
    Friend WithEvents PanelCabecera As Panel
    Friend WithEvents LinkMarcarClave As LinkLabel
    Friend WithEvents PanelCuerpo As Panel
    Friend WithEvents LblFecha As Label
    Friend WithEvents LblHora As Label
    Friend WithEvents BtnSalida As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnEntradaInter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSalidaInter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnEntrada As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelDatos As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtNumLegal As TextBox
    Friend WithEvents TxtContraseña As TextBox
    Friend WithEvents BtnMarcar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnDesbloqueo As Button
    Friend WithEvents BtnBloqueo As Button
    Friend WithEvents LinkSalir As LinkLabel
    Friend WithEvents BtnIniciarSesion As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelSesión As Panel
    Friend WithEvents LinkAdmin As LinkLabel
    Friend WithEvents ImagenAdmin As PictureBox
End Class
