<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMenuSecundario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenuSecundario))
        Me.PanelFondo = New System.Windows.Forms.Panel
        Me.PanelCuerpo = New System.Windows.Forms.Panel
        Me.PanelBotones = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.BtnOpciones = New DevComponents.DotNetBar.ButtonX
        Me.BtnRegistros = New DevComponents.DotNetBar.ButtonX
        Me.BtnUsuarios = New DevComponents.DotNetBar.ButtonX
        Me.PanelCabecera = New System.Windows.Forms.Panel
        Me.LblNombre = New System.Windows.Forms.Label
        Me.PanelFondo.SuspendLayout()
        Me.PanelCuerpo.SuspendLayout()
        Me.PanelBotones.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelCabecera.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelFondo
        '
        Me.PanelFondo.Controls.Add(Me.PanelCuerpo)
        Me.PanelFondo.Controls.Add(Me.PanelCabecera)
        Me.PanelFondo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFondo.Location = New System.Drawing.Point(0, 0)
        Me.PanelFondo.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelFondo.Name = "PanelFondo"
        Me.PanelFondo.Size = New System.Drawing.Size(1262, 673)
        Me.PanelFondo.TabIndex = 0
        '
        'PanelCuerpo
        '
        Me.PanelCuerpo.Controls.Add(Me.PanelBotones)
        Me.PanelCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCuerpo.Location = New System.Drawing.Point(0, 204)
        Me.PanelCuerpo.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCuerpo.Name = "PanelCuerpo"
        Me.PanelCuerpo.Size = New System.Drawing.Size(1262, 469)
        Me.PanelCuerpo.TabIndex = 2
        '
        'PanelBotones
        '
        Me.PanelBotones.AutoSize = True
        Me.PanelBotones.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelBotones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelBotones.Location = New System.Drawing.Point(0, 0)
        Me.PanelBotones.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelBotones.Name = "PanelBotones"
        Me.PanelBotones.Padding = New System.Windows.Forms.Padding(50)
        Me.PanelBotones.Size = New System.Drawing.Size(1262, 469)
        Me.PanelBotones.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnOpciones, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnRegistros, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnUsuarios, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(50, 50)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1162, 369)
        Me.TableLayoutPanel1.TabIndex = 19
        '
        'BtnOpciones
        '
        Me.BtnOpciones.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnOpciones.BackColor = System.Drawing.Color.White
        Me.BtnOpciones.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnOpciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnOpciones.Image = CType(resources.GetObject("BtnOpciones.Image"), System.Drawing.Image)
        Me.BtnOpciones.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnOpciones.ImageTextSpacing = 50
        Me.BtnOpciones.Location = New System.Drawing.Point(758, 4)
        Me.BtnOpciones.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOpciones.Name = "BtnOpciones"
        Me.BtnOpciones.Size = New System.Drawing.Size(290, 361)
        Me.BtnOpciones.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnOpciones.TabIndex = 3
        Me.BtnOpciones.Text = "Opciones"
        Me.BtnOpciones.TextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        '
        'BtnRegistros
        '
        Me.BtnRegistros.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnRegistros.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnRegistros.BackColor = System.Drawing.Color.White
        Me.BtnRegistros.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnRegistros.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnRegistros.Image = CType(resources.GetObject("BtnRegistros.Image"), System.Drawing.Image)
        Me.BtnRegistros.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnRegistros.ImageTextSpacing = 50
        Me.BtnRegistros.Location = New System.Drawing.Point(435, 4)
        Me.BtnRegistros.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRegistros.Name = "BtnRegistros"
        Me.BtnRegistros.Size = New System.Drawing.Size(290, 361)
        Me.BtnRegistros.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnRegistros.TabIndex = 2
        Me.BtnRegistros.Text = "Registros"
        Me.BtnRegistros.TextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        '
        'BtnUsuarios
        '
        Me.BtnUsuarios.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnUsuarios.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUsuarios.BackColor = System.Drawing.Color.White
        Me.BtnUsuarios.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.BtnUsuarios.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.BtnUsuarios.Image = CType(resources.GetObject("BtnUsuarios.Image"), System.Drawing.Image)
        Me.BtnUsuarios.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnUsuarios.ImageTextSpacing = 50
        Me.BtnUsuarios.Location = New System.Drawing.Point(112, 4)
        Me.BtnUsuarios.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnUsuarios.Name = "BtnUsuarios"
        Me.BtnUsuarios.Size = New System.Drawing.Size(290, 361)
        Me.BtnUsuarios.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnUsuarios.TabIndex = 1
        Me.BtnUsuarios.Text = "Usuarios"
        Me.BtnUsuarios.TextColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(195, Byte), Integer))
        '
        'PanelCabecera
        '
        Me.PanelCabecera.Controls.Add(Me.LblNombre)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1262, 204)
        Me.PanelCabecera.TabIndex = 0
        '
        'LblNombre
        '
        Me.LblNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 35.0!)
        Me.LblNombre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.LblNombre.Location = New System.Drawing.Point(0, 0)
        Me.LblNombre.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNombre.Name = "LblNombre"
        Me.LblNombre.Size = New System.Drawing.Size(1262, 204)
        Me.LblNombre.TabIndex = 0
        Me.LblNombre.Text = "Administrador"
        Me.LblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmMenuSecundario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1262, 673)
        Me.Controls.Add(Me.PanelFondo)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1280, 720)
        Me.Name = "FrmMenuSecundario"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleccione"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelFondo.ResumeLayout(False)
        Me.PanelCuerpo.ResumeLayout(False)
        Me.PanelCuerpo.PerformLayout()
        Me.PanelBotones.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.PanelCabecera.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelFondo As System.Windows.Forms.Panel
    Friend WithEvents PanelCuerpo As System.Windows.Forms.Panel
    Friend WithEvents PanelBotones As System.Windows.Forms.Panel
    Friend WithEvents BtnOpciones As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnRegistros As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnUsuarios As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelCabecera As System.Windows.Forms.Panel
    Friend WithEvents LblNombre As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
