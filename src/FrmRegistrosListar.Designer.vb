<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRegistrosListar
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRegistrosListar))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelCabecera = New System.Windows.Forms.Panel()
        Me.TxtBuscar = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelCuerpo = New System.Windows.Forms.Panel()
        Me.DgvRegistros = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.DataGridViewButtonXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DgvRegistrosFicha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosNumeroLegalUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosNombreUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosApellidoUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosDescTipoMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosDescTipoAutenticacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosFechaIngreso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosHora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosIdRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosIdUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosIdTipoMovimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosIdTipoAutenticacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosExport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DgvRegistrosFechaExport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelCabecera.SuspendLayout()
        Me.PanelCuerpo.SuspendLayout()
        CType(Me.DgvRegistros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelCabecera
        '
        Me.PanelCabecera.Controls.Add(Me.TxtBuscar)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1264, 81)
        Me.PanelCabecera.TabIndex = 6
        '
        'TxtBuscar
        '
        Me.TxtBuscar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtBuscar.Border.Class = "TextBoxBorder"
        Me.TxtBuscar.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.TxtBuscar.ButtonCustom.Image = CType(resources.GetObject("TxtBuscar.ButtonCustom.Image"), System.Drawing.Image)
        Me.TxtBuscar.ButtonCustom.Visible = True
        Me.TxtBuscar.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtBuscar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtBuscar.Location = New System.Drawing.Point(878, 28)
        Me.TxtBuscar.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtBuscar.Name = "TxtBuscar"
        Me.TxtBuscar.Size = New System.Drawing.Size(369, 26)
        Me.TxtBuscar.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtBuscar, "Presione [Enter] para actualizar")
        Me.TxtBuscar.WatermarkText = "Buscar"
        Me.TxtBuscar.WordWrap = False
        '
        'PanelCuerpo
        '
        Me.PanelCuerpo.Controls.Add(Me.DgvRegistros)
        Me.PanelCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCuerpo.Location = New System.Drawing.Point(0, 81)
        Me.PanelCuerpo.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelCuerpo.Name = "PanelCuerpo"
        Me.PanelCuerpo.Size = New System.Drawing.Size(1264, 600)
        Me.PanelCuerpo.TabIndex = 7
        '
        'DgvRegistros
        '
        Me.DgvRegistros.AllowUserToAddRows = False
        Me.DgvRegistros.AllowUserToDeleteRows = False
        Me.DgvRegistros.AllowUserToResizeColumns = False
        Me.DgvRegistros.AllowUserToResizeRows = False
        Me.DgvRegistros.BackgroundColor = System.Drawing.Color.White
        Me.DgvRegistros.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DgvRegistros.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DgvRegistros.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvRegistros.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvRegistros.ColumnHeadersHeight = 30
        Me.DgvRegistros.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgvRegistrosFicha, Me.DgvRegistrosNumeroLegalUsuario, Me.DgvRegistrosNombreUsuario, Me.DgvRegistrosApellidoUsuario, Me.DgvRegistrosDescTipoMovimiento, Me.DgvRegistrosDescTipoAutenticacion, Me.DgvRegistrosFechaIngreso, Me.DgvRegistrosHora, Me.DgvRegistrosIdRegistro, Me.DgvRegistrosIdUsuario, Me.DgvRegistrosIdTipoMovimiento, Me.DgvRegistrosIdTipoAutenticacion, Me.DgvRegistrosExport, Me.DgvRegistrosFechaExport})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvRegistros.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgvRegistros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvRegistros.EnableHeadersVisualStyles = False
        Me.DgvRegistros.GridColor = System.Drawing.Color.White
        Me.DgvRegistros.HighlightSelectedColumnHeaders = False
        Me.DgvRegistros.Location = New System.Drawing.Point(0, 0)
        Me.DgvRegistros.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvRegistros.Name = "DgvRegistros"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvRegistros.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DgvRegistros.RowHeadersVisible = False
        Me.DgvRegistros.RowHeadersWidth = 60
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvRegistros.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DgvRegistros.RowTemplate.Height = 28
        Me.DgvRegistros.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvRegistros.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvRegistros.ShowEditingIcon = False
        Me.DgvRegistros.Size = New System.Drawing.Size(1264, 600)
        Me.DgvRegistros.TabIndex = 3
        '
        'DataGridViewButtonXColumn1
        '
        Me.DataGridViewButtonXColumn1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.DataGridViewButtonXColumn1.HeaderText = ""
        Me.DataGridViewButtonXColumn1.MinimumWidth = 6
        Me.DataGridViewButtonXColumn1.Name = "DataGridViewButtonXColumn1"
        Me.DataGridViewButtonXColumn1.Text = Nothing
        Me.DataGridViewButtonXColumn1.Width = 30
        '
        'DgvRegistrosFicha
        '
        Me.DgvRegistrosFicha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DgvRegistrosFicha.DataPropertyName = "idAlternativo"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgvRegistrosFicha.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgvRegistrosFicha.HeaderText = "Ficha"
        Me.DgvRegistrosFicha.MinimumWidth = 6
        Me.DgvRegistrosFicha.Name = "DgvRegistrosFicha"
        Me.DgvRegistrosFicha.ReadOnly = True
        Me.DgvRegistrosFicha.Width = 94
        '
        'DgvRegistrosNumeroLegalUsuario
        '
        Me.DgvRegistrosNumeroLegalUsuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DgvRegistrosNumeroLegalUsuario.DataPropertyName = "numeroLegalUsuario"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgvRegistrosNumeroLegalUsuario.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgvRegistrosNumeroLegalUsuario.HeaderText = "Numero legal"
        Me.DgvRegistrosNumeroLegalUsuario.MinimumWidth = 6
        Me.DgvRegistrosNumeroLegalUsuario.Name = "DgvRegistrosNumeroLegalUsuario"
        Me.DgvRegistrosNumeroLegalUsuario.ReadOnly = True
        Me.DgvRegistrosNumeroLegalUsuario.Width = 168
        '
        'DgvRegistrosNombreUsuario
        '
        Me.DgvRegistrosNombreUsuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgvRegistrosNombreUsuario.DataPropertyName = "nombreUsuario"
        Me.DgvRegistrosNombreUsuario.HeaderText = "Nombre"
        Me.DgvRegistrosNombreUsuario.MinimumWidth = 6
        Me.DgvRegistrosNombreUsuario.Name = "DgvRegistrosNombreUsuario"
        Me.DgvRegistrosNombreUsuario.ReadOnly = True
        '
        'DgvRegistrosApellidoUsuario
        '
        Me.DgvRegistrosApellidoUsuario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgvRegistrosApellidoUsuario.DataPropertyName = "apellidoUsuario"
        Me.DgvRegistrosApellidoUsuario.HeaderText = "Apellido"
        Me.DgvRegistrosApellidoUsuario.MinimumWidth = 6
        Me.DgvRegistrosApellidoUsuario.Name = "DgvRegistrosApellidoUsuario"
        Me.DgvRegistrosApellidoUsuario.ReadOnly = True
        '
        'DgvRegistrosDescTipoMovimiento
        '
        Me.DgvRegistrosDescTipoMovimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DgvRegistrosDescTipoMovimiento.DataPropertyName = "descripcionTipoMovimiento"
        Me.DgvRegistrosDescTipoMovimiento.HeaderText = "Movimiento"
        Me.DgvRegistrosDescTipoMovimiento.MinimumWidth = 6
        Me.DgvRegistrosDescTipoMovimiento.Name = "DgvRegistrosDescTipoMovimiento"
        Me.DgvRegistrosDescTipoMovimiento.ReadOnly = True
        Me.DgvRegistrosDescTipoMovimiento.Width = 151
        '
        'DgvRegistrosDescTipoAutenticacion
        '
        Me.DgvRegistrosDescTipoAutenticacion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DgvRegistrosDescTipoAutenticacion.DataPropertyName = "descripcionTipoAutenticacion"
        Me.DgvRegistrosDescTipoAutenticacion.HeaderText = "Autenticacion"
        Me.DgvRegistrosDescTipoAutenticacion.MinimumWidth = 6
        Me.DgvRegistrosDescTipoAutenticacion.Name = "DgvRegistrosDescTipoAutenticacion"
        Me.DgvRegistrosDescTipoAutenticacion.ReadOnly = True
        Me.DgvRegistrosDescTipoAutenticacion.Width = 172
        '
        'DgvRegistrosFechaIngreso
        '
        Me.DgvRegistrosFechaIngreso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DgvRegistrosFechaIngreso.DataPropertyName = "fechaRegistro"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Format = "D"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DgvRegistrosFechaIngreso.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgvRegistrosFechaIngreso.HeaderText = "Fecha"
        Me.DgvRegistrosFechaIngreso.MinimumWidth = 6
        Me.DgvRegistrosFechaIngreso.Name = "DgvRegistrosFechaIngreso"
        Me.DgvRegistrosFechaIngreso.ReadOnly = True
        Me.DgvRegistrosFechaIngreso.Width = 101
        '
        'DgvRegistrosHora
        '
        Me.DgvRegistrosHora.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DgvRegistrosHora.DataPropertyName = "fechaRegistro"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Format = "t"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DgvRegistrosHora.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgvRegistrosHora.HeaderText = "Hora"
        Me.DgvRegistrosHora.MinimumWidth = 6
        Me.DgvRegistrosHora.Name = "DgvRegistrosHora"
        Me.DgvRegistrosHora.ReadOnly = True
        Me.DgvRegistrosHora.Width = 87
        '
        'DgvRegistrosIdRegistro
        '
        Me.DgvRegistrosIdRegistro.DataPropertyName = "idRegistro"
        Me.DgvRegistrosIdRegistro.HeaderText = "idRegistro"
        Me.DgvRegistrosIdRegistro.MinimumWidth = 6
        Me.DgvRegistrosIdRegistro.Name = "DgvRegistrosIdRegistro"
        Me.DgvRegistrosIdRegistro.ReadOnly = True
        Me.DgvRegistrosIdRegistro.Visible = False
        Me.DgvRegistrosIdRegistro.Width = 125
        '
        'DgvRegistrosIdUsuario
        '
        Me.DgvRegistrosIdUsuario.DataPropertyName = "idUsuario"
        Me.DgvRegistrosIdUsuario.HeaderText = "idUsuario"
        Me.DgvRegistrosIdUsuario.MinimumWidth = 6
        Me.DgvRegistrosIdUsuario.Name = "DgvRegistrosIdUsuario"
        Me.DgvRegistrosIdUsuario.ReadOnly = True
        Me.DgvRegistrosIdUsuario.Visible = False
        Me.DgvRegistrosIdUsuario.Width = 125
        '
        'DgvRegistrosIdTipoMovimiento
        '
        Me.DgvRegistrosIdTipoMovimiento.DataPropertyName = "idTipoMovimiento"
        Me.DgvRegistrosIdTipoMovimiento.HeaderText = "idTipoMovimiento"
        Me.DgvRegistrosIdTipoMovimiento.MinimumWidth = 6
        Me.DgvRegistrosIdTipoMovimiento.Name = "DgvRegistrosIdTipoMovimiento"
        Me.DgvRegistrosIdTipoMovimiento.ReadOnly = True
        Me.DgvRegistrosIdTipoMovimiento.Visible = False
        Me.DgvRegistrosIdTipoMovimiento.Width = 125
        '
        'DgvRegistrosIdTipoAutenticacion
        '
        Me.DgvRegistrosIdTipoAutenticacion.DataPropertyName = "idTipoAutenticacion"
        Me.DgvRegistrosIdTipoAutenticacion.HeaderText = "idTipoAutenticacion"
        Me.DgvRegistrosIdTipoAutenticacion.MinimumWidth = 6
        Me.DgvRegistrosIdTipoAutenticacion.Name = "DgvRegistrosIdTipoAutenticacion"
        Me.DgvRegistrosIdTipoAutenticacion.ReadOnly = True
        Me.DgvRegistrosIdTipoAutenticacion.Visible = False
        Me.DgvRegistrosIdTipoAutenticacion.Width = 125
        '
        'DgvRegistrosExport
        '
        Me.DgvRegistrosExport.DataPropertyName = "export"
        Me.DgvRegistrosExport.HeaderText = "export"
        Me.DgvRegistrosExport.MinimumWidth = 6
        Me.DgvRegistrosExport.Name = "DgvRegistrosExport"
        Me.DgvRegistrosExport.ReadOnly = True
        Me.DgvRegistrosExport.Visible = False
        Me.DgvRegistrosExport.Width = 125
        '
        'DgvRegistrosFechaExport
        '
        Me.DgvRegistrosFechaExport.DataPropertyName = "fechaExport"
        Me.DgvRegistrosFechaExport.HeaderText = "Fecha Export"
        Me.DgvRegistrosFechaExport.MinimumWidth = 6
        Me.DgvRegistrosFechaExport.Name = "DgvRegistrosFechaExport"
        Me.DgvRegistrosFechaExport.ReadOnly = True
        Me.DgvRegistrosFechaExport.Visible = False
        Me.DgvRegistrosFechaExport.Width = 125
        '
        'FrmRegistrosListar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1264, 681)
        Me.Controls.Add(Me.PanelCuerpo)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1280, 720)
        Me.Name = "FrmRegistrosListar"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registros"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelCabecera.ResumeLayout(False)
        Me.PanelCuerpo.ResumeLayout(False)
        CType(Me.DgvRegistros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelCabecera As System.Windows.Forms.Panel
    Friend WithEvents PanelCuerpo As System.Windows.Forms.Panel
    Friend WithEvents DgvRegistros As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents TxtBuscar As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DataGridViewButtonXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewButtonXColumn
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DgvRegistrosFicha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosNumeroLegalUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosNombreUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosApellidoUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosDescTipoMovimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosDescTipoAutenticacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosFechaIngreso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosHora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosIdRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosIdUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosIdTipoMovimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosIdTipoAutenticacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosExport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DgvRegistrosFechaExport As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
