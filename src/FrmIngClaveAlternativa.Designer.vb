<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIngClaveAlternativa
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

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelCuerpo = New System.Windows.Forms.Panel()
        Me.LinkCancelar = New System.Windows.Forms.LinkLabel()
        Me.LblNumLegal = New System.Windows.Forms.Label()
        Me.LblNombre = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtRepiteClave = New System.Windows.Forms.TextBox()
        Me.BtnGrabar = New DevComponents.DotNetBar.ButtonX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtContraseña = New System.Windows.Forms.TextBox()
        Me.PanelCuerpo.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelCuerpo
        '
        Me.PanelCuerpo.BackColor = System.Drawing.Color.White
        Me.PanelCuerpo.Controls.Add(Me.LinkCancelar)
        Me.PanelCuerpo.Controls.Add(Me.LblNumLegal)
        Me.PanelCuerpo.Controls.Add(Me.LblNombre)
        Me.PanelCuerpo.Controls.Add(Me.Label1)
        Me.PanelCuerpo.Controls.Add(Me.TxtRepiteClave)
        Me.PanelCuerpo.Controls.Add(Me.BtnGrabar)
        Me.PanelCuerpo.Controls.Add(Me.Label2)
        Me.PanelCuerpo.Controls.Add(Me.TxtContraseña)
        Me.PanelCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCuerpo.Location = New System.Drawing.Point(5, 1)
        Me.PanelCuerpo.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCuerpo.Name = "PanelCuerpo"
        Me.PanelCuerpo.Size = New System.Drawing.Size(559, 386)
        Me.PanelCuerpo.TabIndex = 1
        '
        'LinkCancelar
        '
        Me.LinkCancelar.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.LinkCancelar.AutoSize = True
        Me.LinkCancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCancelar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkCancelar.LinkColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.LinkCancelar.Location = New System.Drawing.Point(236, 410)
        Me.LinkCancelar.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkCancelar.Name = "LinkCancelar"
        Me.LinkCancelar.Size = New System.Drawing.Size(117, 29)
        Me.LinkCancelar.TabIndex = 19
        Me.LinkCancelar.TabStop = True
        Me.LinkCancelar.Text = "Cancelar"
        '
        'LblNumLegal
        '
        Me.LblNumLegal.AutoSize = True
        Me.LblNumLegal.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.LblNumLegal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.LblNumLegal.Location = New System.Drawing.Point(97, 103)
        Me.LblNumLegal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNumLegal.Name = "LblNumLegal"
        Me.LblNumLegal.Size = New System.Drawing.Size(178, 36)
        Me.LblNumLegal.TabIndex = 18
        Me.LblNumLegal.Text = "11111111-1"
        '
        'LblNombre
        '
        Me.LblNombre.AutoSize = True
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.LblNombre.Location = New System.Drawing.Point(97, 48)
        Me.LblNombre.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(338, 39)
        Me.LblNombre.TabIndex = 17
        Me.LblNombre.Text = "Juan Pérez Soto"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(95, 255)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 29)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Repetir Clave"
        '
        'TxtRepiteClave
        '
        Me.TxtRepiteClave.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.TxtRepiteClave.Location = New System.Drawing.Point(97, 288)
        Me.TxtRepiteClave.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRepiteClave.Name = "TxtRepiteClave"
        Me.TxtRepiteClave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtRepiteClave.Size = New System.Drawing.Size(379, 34)
        Me.TxtRepiteClave.TabIndex = 15
        '
        'BtnGrabar
        '
        Me.BtnGrabar.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnGrabar.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.BtnGrabar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnGrabar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnGrabar.Location = New System.Drawing.Point(179, 356)
        Me.BtnGrabar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnGrabar.Name = "BtnGrabar"
        Me.BtnGrabar.Size = New System.Drawing.Size(216, 39)
        Me.BtnGrabar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnGrabar.TabIndex = 14
        Me.BtnGrabar.Text = "Grabar"
        Me.BtnGrabar.TextColor = System.Drawing.Color.White
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(95, 177)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 29)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Clave"
        '
        'TxtContraseña
        '
        Me.TxtContraseña.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.TxtContraseña.Location = New System.Drawing.Point(97, 210)
        Me.TxtContraseña.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtContraseña.Name = "TxtContraseña"
        Me.TxtContraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtContraseña.Size = New System.Drawing.Size(379, 34)
        Me.TxtContraseña.TabIndex = 12
        '
        'FrmIngClaveAlternativa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 389)
        Me.Controls.Add(Me.PanelCuerpo)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(569, 302)
        Me.Name = "FrmIngClaveAlternativa"
        Me.Text = "FrmIngClaveAlternativa"
        Me.PanelCuerpo.ResumeLayout(False)
        Me.PanelCuerpo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelCuerpo As System.Windows.Forms.Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtRepiteClave As TextBox
    Friend WithEvents BtnGrabar As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label2 As Label
    Friend WithEvents TxtContraseña As TextBox
    Friend WithEvents LblNumLegal As Label
    Friend WithEvents LblNombre As Label
    Friend WithEvents LinkCancelar As LinkLabel
End Class
